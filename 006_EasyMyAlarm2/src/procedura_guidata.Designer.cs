using System;

namespace Easy_MyAlarm2
{
    public partial class procedura_guidata : System.Windows.Forms.Form
    {
        private bool readConfigurazioneXml(string filename) {
        System.Version Version;
        string strVersion, strTemp;
        clsXml XmlReader;
        bool bRes;
        try
        {
          GroupBoxRubricaEstesaNumeri.Enabled = false;
          //rebuild lista simrubrica estesa.
          conf.simBook.Clear();
          conf.buildSimBook(ref dataGridViewSimEstesa);
            
          Version = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version;
          strVersion = string.Format("{0}.{1}{2}", Version.Major, Version.Minor, Version.Build);

          strTemp = "";
          strTemp = "My-Alarm2_";

          XmlReader = new clsXml(filename, strTemp + strVersion, false);

          if(XmlReader.document == null)
          {
            throw new Exceptions.LetturaFileException(Properties.Resources.fileVersNonCompatibile);
          }

          //SIM
          decodeCmb(ref comboTipoSIM, XmlReader.xmlRead(keys.keyConf, keys.keySim, keys.keycomboTipoSIM));
          decodeCmb(ref comboPinAbilSIM, XmlReader.xmlRead(keys.keyConf, keys.keySim, keys.keycomboPinAbilSIM));
          textPinCodeSIM.Text = XmlReader.xmlRead(keys.keyConf, keys.keySim, keys.keytextPinCodeSIM);
          decodeCmb(ref comboOperatoreSIM, XmlReader.xmlRead(keys.keyConf, keys.keySim, keys.keycomboOperatoreSIM));
          decodeCmb(ref comboBoxEnableSimEstesa, XmlReader.xmlRead(keys.keyConf, keys.keySim, keys.keycomboBoxEnableSimEstesa));

          //GPRS
          decodeCmb(ref comboGprsAbilSIM, XmlReader.xmlRead(keys.keyConf, keys.keyGprs, keys.keycomboGprsAbilSIM));
          txtApnGprsSIM.Text = XmlReader.xmlRead(keys.keyConf, keys.keyGprs, keys.keytxtApnGprsSIM);
          txtApnGprsUserSIM.Text = XmlReader.xmlRead(keys.keyConf, keys.keyGprs, keys.keytxtApnGprsUserSIM);
          txtApnGprsPasswordSIM.Text = XmlReader.xmlRead(keys.keyConf, keys.keyGprs, keys.keytxtApnGprsPasswordSIM);

          //CREDITO
          txtCreditoNumSIM.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCredito, keys.keytxtCreditoNumSIM);
          decodeCmb(ref comboCreditModeSIM, XmlReader.xmlRead(keys.keyConf, keys.keyCredito, keys.keycomboCreditModeSIM));
          txtCreditSmsSIM.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCredito, keys.keytxtCreditSmsSIM); ;
          txtCentroServiziSIM.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCredito, keys.keytxtCentroServiziSIM); ;

          //RIDIREZIONA
          decodeCmb(ref comboRidirezionaSIM, XmlReader.xmlRead(keys.keyConf, keys.keyRidireziona, keys.keycomboRidirezionaSIM));

          //REPORT ERROR
          decodeCmb(ref comboBoxErrorReport, XmlReader.xmlRead(keys.keyConf, keys.keyReportError, keys.keycomboBoxErrorReport));

          //EMAIL
          decodeCmb(ref ComboBoxEnableSupportoEmail, XmlReader.xmlRead(keys.keyConf, keys.keyMail, keys.keyComboBoxEnableSupportoEmail));
          decodeCmb(ref comboBoxMailAutenticazione, XmlReader.xmlRead(keys.keyConf, keys.keyMail, keys.keycomboBoxMailAutenticazione));
          this.TextBoxMailAddress.Text = XmlReader.xmlRead(keys.keyConf, keys.keyMail, keys.keyTextBoxEmailzgprs2);
          TextBoxSMTPserver.Text = XmlReader.xmlRead(keys.keyConf, keys.keyMail, keys.keyTextBoxSMTP);
          decodeNum(ref numericUpDownSMTPporta, XmlReader.xmlRead(keys.keyConf, keys.keyMail, keys.keynumericUpDownSMTPporta));
          this.TextBoxSMTPuser.Text = XmlReader.xmlRead(keys.keyConf, keys.keyMail, keys.keyTextBoxSMTPuser);
          this.TextBoxSMTPpassword.Text = XmlReader.xmlRead(keys.keyConf, keys.keyMail, keys.keyTextBoxSMTPpassword);
          TextBoxPOPserver.Text = XmlReader.xmlRead(keys.keyConf, keys.keyMail, keys.keyTextBoxPop3);
          decodeNum(ref numericUpDownPOPporta, XmlReader.xmlRead(keys.keyConf, keys.keyMail, keys.keynumericUpDownPOPporta));
          this.TextBoxPOPuser.Text = XmlReader.xmlRead(keys.keyConf, keys.keyMail, keys.keyTextBoxPOPuser);
          this.TextBoxPOPpassword.Text = XmlReader.xmlRead(keys.keyConf, keys.keyMail, keys.keyTextBoxPOPpassword);

          //FTP
          decodeCmb(ref comboBoxFtpAbilita, XmlReader.xmlRead(keys.keyConf, keys.keyFtp, keys.keycomboBoxFtpAbilita));
          textBoxPrefissoFile.Text = XmlReader.xmlRead(keys.keyConf, keys.keyFtp, keys.keytextBoxPrefissoFile);
          textBoxCartellaFTP.Text = XmlReader.xmlRead(keys.keyConf, keys.keyFtp, keys.keytextBoxCartellaFTP);
          textBoxFTPaddress.Text = XmlReader.xmlRead(keys.keyConf, keys.keyFtp, keys.keytextBoxFTPaddress);
          decodeNum(ref numericUpDownFTPporta, XmlReader.xmlRead(keys.keyConf, keys.keyFtp, keys.keynumericUpDownFtpPort));
          textBoxFTPuser.Text = XmlReader.xmlRead(keys.keyConf, keys.keyFtp, keys.keytextBoxFtpUser);
          textBoxFTPpassword.Text = XmlReader.xmlRead(keys.keyConf, keys.keyFtp, keys.keytextBoxFtpPass);

          if(conf.readXmlContatti(XmlReader) != true)throw new Exceptions.LetturaFileException(Properties.Resources.ErrReadRubrica);

          //Pesatura
          decodeCmb(ref comboBoxTipoDigIn, XmlReader.xmlRead(keys.keyConf, keys.keyPesaturaIn1, keys.keyTipoDigIn));
          decodeCmb(ref comboBoxPesatura_abil_1, XmlReader.xmlRead(keys.keyConf, keys.keyPesaturaIn1, keys.keycomboBoxPesatura_abil));
          decodeNum(ref numericUpDownPesoVal_1, XmlReader.xmlRead(keys.keyConf, keys.keyPesaturaIn1, keys.keynumericUpDownPesoVal));
          decodeCmb(ref comboBoxPesatura_abil_2, XmlReader.xmlRead(keys.keyConf, keys.keyPesaturaIn2, keys.keycomboBoxPesatura_abil));
          decodeNum(ref numericUpDownPesoVal_2, XmlReader.xmlRead(keys.keyConf, keys.keyPesaturaIn2, keys.keynumericUpDownPesoVal));
          decodeCmb(ref comboBoxPesatura_abil_3, XmlReader.xmlRead(keys.keyConf, keys.keyPesaturaIn3, keys.keycomboBoxPesatura_abil));
          decodeNum(ref numericUpDownPesoVal_3, XmlReader.xmlRead(keys.keyConf, keys.keyPesaturaIn3, keys.keynumericUpDownPesoVal));
          decodeCmb(ref comboBoxPesatura_abil_4, XmlReader.xmlRead(keys.keyConf, keys.keyPesaturaIn4, keys.keycomboBoxPesatura_abil));
          decodeNum(ref numericUpDownPesoVal_4, XmlReader.xmlRead(keys.keyConf, keys.keyPesaturaIn4, keys.keynumericUpDownPesoVal));

          //Data-Ora
          decodeNum(ref NumUpDownDay, XmlReader.xmlRead(keys.keyConf, keys.keyData, keys.keyGiorno));
          decodeNum(ref NumUpDownMonth, XmlReader.xmlRead(keys.keyConf, keys.keyData, keys.keyMese));
          decodeNum(ref NumUpDownYear, XmlReader.xmlRead(keys.keyConf, keys.keyData, keys.keyAnno));
          decodeNum(ref NumUpDownHour, XmlReader.xmlRead(keys.keyConf, keys.keyData, keys.keyOra));
          decodeNum(ref NumUpDownMinute, XmlReader.xmlRead(keys.keyConf, keys.keyData, keys.keyMinuti));
          decodeNum(ref NumUpDownSecond, XmlReader.xmlRead(keys.keyConf, keys.keyData, keys.keySecondi));
          decodeCmb(ref ComboBoxOraLegale, XmlReader.xmlRead(keys.keyConf, keys.keyData, keys.keyLegale));
          decodeCmb(ref ComboBoxGMT, XmlReader.xmlRead(keys.keyConf, keys.keyData, keys.keyComboBoxGMT));

          //Synchro
          decodeCmb(ref ComboBoxClockSync , XmlReader.xmlRead(keys.keyConf, keys.keySynchro, keys.keySyncModo));
          decodeCmb(ref ComboBoxClockSyncTime, XmlReader.xmlRead(keys.keyConf, keys.keySynchro, keys.keySyncPeriod));

          //Gps
          decodeCmb(ref comboBoxInserireCoord, XmlReader.xmlRead(keys.keyConf, keys.keyGps, keys.keyTipo));
          decodeNum(ref numericUpDownLatitudine, XmlReader.xmlRead(keys.keyConf, keys.keyGps, keys.keyLatitudine));
          decodeNum(ref numericUpDownLongitudine, XmlReader.xmlRead(keys.keyConf, keys.keyGps, keys.keyLongitudine));

          //Log
          decodeCmb(ref ComboBoxEnableLogger, XmlReader.xmlRead(keys.keyConf, keys.keyLog, keys.keyAbilita));
          decodeNum(ref NumericUpDownTempoAcquisizioneLogger, XmlReader.xmlRead(keys.keyConf, keys.keyLog,  keys.keyTempoAcquis));
          textBoxCampionamentoLogger.Text = NumericUpDownTempoAcquisizioneLogger.Value.ToString();
          textBoxDelta1Intervallo.Text = NumericUpDownTempoAcquisizioneLogger.Value.ToString();
          textBoxDelta2Intervallo.Text = NumericUpDownTempoAcquisizioneLogger.Value.ToString();
          textBoxDelta3Intervallo.Text = NumericUpDownTempoAcquisizioneLogger.Value.ToString();
          textBoxDelta4Intervallo.Text = NumericUpDownTempoAcquisizioneLogger.Value.ToString();
          textBoxLeak1Intervallo.Text = NumericUpDownTempoAcquisizioneLogger.Value.ToString();
          textBoxLeak2Intervallo.Text = NumericUpDownTempoAcquisizioneLogger.Value.ToString();
          textBoxLeak3Intervallo.Text = NumericUpDownTempoAcquisizioneLogger.Value.ToString();
          textBoxLeak4Intervallo.Text = NumericUpDownTempoAcquisizioneLogger.Value.ToString();
          textBoxCorrStrTempo.Text = NumericUpDownTempoAcquisizioneLogger.Value.ToString();
          decodeChk(ref checkBoxInvioFtp, XmlReader.xmlRead(keys.keyConf, keys.keyLog, keys.keycheckBoxInvioFtp));          
          decodeChk(ref checkBoxSmsLog, XmlReader.xmlRead(keys.keyConf, keys.keyLog,  keys.keycheckBoxSmsLog));          
          decodeChk(ref checkBoxInvioMail, XmlReader.xmlRead(keys.keyConf, keys.keyLog, keys.keycheckBoxInvioMail));
          decodeChk(ref checkBoxSaveSd, XmlReader.xmlRead(keys.keyConf, keys.keyLog, keys.keycheckBoxSaveSd));
          conf.LogDest = decodeUINT32( XmlReader.xmlRead(keys.keyConf, keys.keyLog, keys.keyDestinatariLog));
          if(conf.readXmlVarLog(XmlReader) != true)throw new Exceptions.LetturaFileException(Properties.Resources.errReadVarLog);

          //Config In1
          decodeCmb(ref ComboBoxInAn1Tipo, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1, keys.keyComboBoxInAnTipo));
			    decodeCmb(ref comboBoxInAn1MediaMobile, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1, keys.keyMediaMobile));
          decodeCmb(ref comboBoxAbilitaScalaturaAnIn1, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1, keys.keyAbilitaScalatura));
          decodeNum(ref numericUpDownAnIn1DelayAlarm, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1, keys.keyDelayAllarme));
          decodeNum(ref NumericUpDownInAn1FondoScalaTecnico1Decimali, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1, keys.keyDecimaliScala));
          decodeNum(ref NumericUpDownInAn1FondoScala1, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1, keys.keyFondoScala1));
          decodeNum(ref NumericUpDownInAn1FondoScala2, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1, keys.keyFondoScala2));
          decodeNum(ref NumericUpDownInAn1FondoScalaTecnico1, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1, keys.keyFondoScalaTecnico1));
          decodeNum(ref NumericUpDownInAn1FondoScalaTecnico2, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1, keys.keyFondoScalaTecnico2));
          textBoxInAn1NomeUnitaTec.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1, keys.keyUnit);

          decodeCmb(ref ComboBoxInAn1EnableAlHigh, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeEnable));
          decodeNum(ref NumericUpDownInAn1SogliaAlHigh, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeSoglia));
          decodeChk(ref CheckBoxInAn1InvioSmsAlHigh, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeSms));
          decodeChk(ref CheckBoxInAn1InvioMailAlHigh, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeMail));
          decodeChk(ref CheckBoxComandoInAn1AlHigh, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeEXEComando));
          TextBoxInAn1TestoAlHigh.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeTesto);
          decodeCmb(ref ComboBoxInAn1ComandoAlHigh, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownInAn1ComandoTimerAlHigh, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeCommTime));
          decodeCmb(ref ComboBoxInAn1Comando2AlHigh, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownInAn1ComandoTimer2AlHigh, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeCommTime2));
          decodeCmb(ref ComboBoxInAn1Comando3AlHigh, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownInAn1ComandoTimer3AlHigh, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeCommTime3));
          decodeNum(ref NumericUpDownInAn1IsteresiAlHigh, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeIst));
          decodeNum(ref NumericUpDownInAn1RiarmoAlHigh, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeRiarmo));
          conf.AnIn1High = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeDest));
          decodeChk(ref checkBoxRientroInAn1High, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeEnRientro));
          textBoxRientroInAn1High.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1High, keys.keyAllarmeTestoRientro);
          decodeCmb(ref comboBoxInAn1RiarmoAlHigh, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1High, keys.keyRiarmoTipo));

          decodeCmb(ref ComboBoxInAn1EnableAlLow, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeEnable));
          decodeNum(ref NumericUpDownInAn1SogliaAlLow, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeSoglia));
          decodeChk(ref CheckBoxInAn1InvioSmsAlLow, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeSms));
          decodeChk(ref CheckBoxInAn1InvioMailAlLow, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeMail));
          decodeChk(ref CheckBoxComandoInAn1AlLow, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeEXEComando));
          TextBoxInAn1TestoAlLow.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeTesto);
          decodeCmb(ref ComboBoxInAn1ComandoAlLow, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownInAn1ComandoTimerAlLow, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeCommTime));
          decodeCmb(ref ComboBoxInAn1Comando2AlLow, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownInAn1ComandoTimer2AlLow, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeCommTime2));
          decodeCmb(ref ComboBoxInAn1Comando3AlLow, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownInAn1ComandoTimer3AlLow, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeCommTime3));
          decodeNum(ref NumericUpDownInAn1RiarmoAlLow, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeRiarmo));
          conf.AnIn1Low = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeDest));
          decodeChk(ref checkBoxRientroInAn1Low, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeEnRientro));
          textBoxRientroInAn1Low.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Low, keys.keyAllarmeTestoRientro);
          decodeCmb(ref comboBoxInAn1RiarmoAlLow, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Low, keys.keyRiarmoTipo));

          decodeCmb(ref ComboBoxInAn1EnableAlMax, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeEnable));
          decodeNum(ref NumericUpDownInAn1SogliaAlMax, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeSoglia));
          decodeChk(ref CheckBoxInAn1InvioSmsAlMax, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeSms));
          decodeChk(ref CheckBoxInAn1InvioMailAlMax, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeMail));
          decodeChk(ref CheckBoxComandoInAn1AlMax, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeEXEComando));
          TextBoxInAn1TestoAlMax.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeTesto);
          decodeCmb(ref ComboBoxInAn1ComandoAlMax, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownInAn1ComandoTimerAlMax, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeCommTime));
          decodeCmb(ref ComboBoxInAn1Comando2AlMax, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownInAn1ComandoTimer2AlMax, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeCommTime2));
          decodeCmb(ref ComboBoxInAn1Comando3AlMax, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownInAn1ComandoTimer3AlMax, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeCommTime3));
          decodeNum(ref NumericUpDownInAn1IsteresiAlMax, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeIst));
          decodeNum(ref NumericUpDownInAn1RiarmoAlMax, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeRiarmo));
          conf.AnIn1Max = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeDest));
          decodeChk(ref checkBoxRientroInAn1Max, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeEnRientro));
          textBoxRientroInAn1Max.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Max, keys.keyAllarmeTestoRientro);
          decodeCmb(ref comboBoxInAn1RiarmoAlMax, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Max, keys.keyRiarmoTipo));

          decodeCmb(ref ComboBoxInAn1EnableAlMin, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeEnable));
          decodeNum(ref NumericUpDownInAn1SogliaAlMin, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeSoglia));
          decodeChk(ref CheckBoxInAn1InvioSmsAlMin, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeSms));
          decodeChk(ref CheckBoxInAn1InvioMailAlMin, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeMail));
          decodeChk(ref CheckBoxComandoInAn1AlMin, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeEXEComando));
          TextBoxInAn1TestoAlMin.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeTesto);
          decodeCmb(ref ComboBoxInAn1ComandoAlMin, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownInAn1ComandoTimerAlMin, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeCommTime));
          decodeCmb(ref ComboBoxInAn1Comando2AlMin, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownInAn1ComandoTimer2AlMin, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeCommTime2));
          decodeCmb(ref ComboBoxInAn1Comando3AlMin, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownInAn1ComandoTimer3AlMin, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeCommTime3));
          decodeNum(ref NumericUpDownInAn1RiarmoAlMin, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeRiarmo));
          conf.AnIn1Min = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeDest));
          decodeChk(ref checkBoxRientroInAn1Min, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeEnRientro));
          textBoxRientroInAn1Min.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Min, keys.keyAllarmeTestoRientro);
          decodeCmb(ref comboBoxInAn1RiarmoAlMin, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn1Min, keys.keyRiarmoTipo));

          //Config In2
          decodeCmb(ref ComboBoxInAn2Tipo, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2, keys.keyComboBoxInAnTipo));
			    decodeCmb(ref comboBoxInAn2MediaMobile, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2, keys.keyMediaMobile));
          decodeCmb(ref comboBoxAbilitaScalaturaAnIn2, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2, keys.keyAbilitaScalatura));
          decodeNum(ref numericUpDownAnIn2DelayAlarm, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2, keys.keyDelayAllarme));
          decodeNum(ref NumericUpDownInAn2FondoScalaTecnico1Decimali, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2, keys.keyDecimaliScala));
          decodeNum(ref NumericUpDownInAn2FondoScala1, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2, keys.keyFondoScala1));
          decodeNum(ref NumericUpDownInAn2FondoScala2, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2, keys.keyFondoScala2));
          decodeNum(ref NumericUpDownInAn2FondoScalaTecnico1, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2, keys.keyFondoScalaTecnico1));
          decodeNum(ref NumericUpDownInAn2FondoScalaTecnico2, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2, keys.keyFondoScalaTecnico2));
          textBoxInAn2NomeUnitaTec.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2, keys.keyUnit);

          decodeCmb(ref ComboBoxInAn2EnableAlHigh, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeEnable));
          decodeNum(ref NumericUpDownInAn2SogliaAlHigh, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeSoglia));
          decodeChk(ref CheckBoxInAn2InvioSmsAlHigh, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeSms));
          decodeChk(ref CheckBoxInAn2InvioMailAlHigh, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeMail));
          decodeChk(ref CheckBoxComandoInAn2AlHigh, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeEXEComando));
          TextBoxInAn2TestoAlHigh.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeTesto);
          decodeCmb(ref ComboBoxInAn2ComandoAlHigh, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownInAn2ComandoTimerAlHigh, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeCommTime));
          decodeCmb(ref ComboBoxInAn2Comando2AlHigh, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownInAn2ComandoTimer2AlHigh, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeCommTime2));
          decodeCmb(ref ComboBoxInAn2Comando3AlHigh, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownInAn2ComandoTimer3AlHigh, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeCommTime3));
          decodeNum(ref NumericUpDownInAn2IsteresiAlHigh, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeIst));
          decodeNum(ref NumericUpDownInAn2RiarmoAlHigh, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeRiarmo));
          conf.AnIn2High = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeDest));
          decodeChk(ref checkBoxRientroInAn2High, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeEnRientro));
          textBoxRientroInAn2High.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2High, keys.keyAllarmeTestoRientro);
          decodeCmb(ref comboBoxInAn2RiarmoAlHigh, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2High, keys.keyRiarmoTipo));

          decodeCmb(ref ComboBoxInAn2EnableAlLow, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeEnable));
          decodeNum(ref NumericUpDownInAn2SogliaAlLow, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeSoglia));
          decodeChk(ref CheckBoxInAn2InvioSmsAlLow, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeSms));
          decodeChk(ref CheckBoxInAn2InvioMailAlLow, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeMail));
          decodeChk(ref CheckBoxComandoInAn2AlLow, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeEXEComando));
          TextBoxInAn2TestoAlLow.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeTesto);
          decodeCmb(ref ComboBoxInAn2ComandoAlLow, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownInAn2ComandoTimerAlLow, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeCommTime));
          decodeCmb(ref ComboBoxInAn2Comando2AlLow, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownInAn2ComandoTimer2AlLow, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeCommTime2));
          decodeCmb(ref ComboBoxInAn2Comando3AlLow, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownInAn2ComandoTimer3AlLow, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeCommTime3));
          decodeNum(ref NumericUpDownInAn2RiarmoAlLow, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeRiarmo));
          conf.AnIn2Low = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeDest));
          decodeChk(ref checkBoxRientroInAn2Low, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeEnRientro));
          textBoxRientroInAn2Low.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Low, keys.keyAllarmeTestoRientro);
          decodeCmb(ref comboBoxInAn2RiarmoAlLow, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Low, keys.keyRiarmoTipo));

          decodeCmb(ref ComboBoxInAn2EnableAlMax, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeEnable));
          decodeNum(ref NumericUpDownInAn2SogliaAlMax, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeSoglia));
          decodeChk(ref CheckBoxInAn2InvioSmsAlMax, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeSms));
          decodeChk(ref CheckBoxInAn2InvioMailAlMax, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeMail));
          decodeChk(ref CheckBoxComandoInAn2AlMax, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeEXEComando));
          TextBoxInAn2TestoAlMax.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeTesto);
          decodeCmb(ref ComboBoxInAn2ComandoAlMax, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownInAn2ComandoTimerAlMax, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeCommTime));
          decodeCmb(ref ComboBoxInAn2Comando2AlMax, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownInAn2ComandoTimer2AlMax, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeCommTime2));
          decodeCmb(ref ComboBoxInAn2Comando3AlMax, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownInAn2ComandoTimer3AlMax, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeCommTime3));
          decodeNum(ref NumericUpDownInAn2IsteresiAlMax, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeIst));
          decodeNum(ref NumericUpDownInAn2RiarmoAlMax, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeRiarmo));
          conf.AnIn2Max = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeDest));
          decodeChk(ref checkBoxRientroInAn2Max, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeEnRientro));
          textBoxRientroInAn2Max.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Max, keys.keyAllarmeTestoRientro);
          decodeCmb(ref comboBoxInAn2RiarmoAlMax, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Max, keys.keyRiarmoTipo));

          decodeCmb(ref ComboBoxInAn2EnableAlMin, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeEnable));
          decodeNum(ref NumericUpDownInAn2SogliaAlMin, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeSoglia));
          decodeChk(ref CheckBoxInAn2InvioSmsAlMin, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeSms));
          decodeChk(ref CheckBoxInAn2InvioMailAlMin, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeMail));
          decodeChk(ref CheckBoxComandoInAn2AlMin, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeEXEComando));
          TextBoxInAn2TestoAlMin.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeTesto);
          decodeCmb(ref ComboBoxInAn2ComandoAlMin, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownInAn2ComandoTimerAlMin, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeCommTime));
          decodeCmb(ref ComboBoxInAn2Comando2AlMin, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownInAn2ComandoTimer2AlMin, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeCommTime2));
          decodeCmb(ref ComboBoxInAn2Comando3AlMin, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownInAn2ComandoTimer3AlMin, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeCommTime3));
          decodeNum(ref NumericUpDownInAn2RiarmoAlMin, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeRiarmo));
          conf.AnIn2Min = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeDest));
          decodeChk(ref checkBoxRientroInAn2Min, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeEnRientro));
          textBoxRientroInAn2Min.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Min, keys.keyAllarmeTestoRientro);
          decodeCmb(ref comboBoxInAn2RiarmoAlMin, XmlReader.xmlRead(keys.keyConf, keys.keyCfgInAn2Min, keys.keyRiarmoTipo));

          //Config DigIn1
          decodeCmb(ref comboBoxDigIn1EnableAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeEnable));
          decodeCmb(ref comboBoxDigIn1TipoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeTipo));
          decodeChk(ref checkBoxDigIn1InviaSmsAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeSms));
          decodeChk(ref checkBoxDigIn1InviaMailAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeMail));
          decodeChk(ref checkBoxDigIn1EseguiComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeEXEComando));
          textBoxDigIn1TestoAl.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeTesto);
          decodeCmb(ref comboBoxDigIn1ComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownDigIn1TempoComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeCommTime));
          decodeCmb(ref comboBoxDigIn1Comando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownDigIn1TempoComando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeCommTime2));
          decodeCmb(ref comboBoxDigIn1Comando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownDigIn1TempoComando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeCommTime3));
          decodeNum(ref numericUpDownDigIn1FiltroAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeFiltro));
          decodeNum(ref numericUpDownDigIn1InibAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeRiarmo));
          conf.DigIn1 = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeDest));
          decodeCmb(ref comboBoxDigIn1EnablRientro, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeEnRientro));
          textBoxDigIn1TestoRientro.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn1, keys.keyAllarmeTestoRientro);
          decodeCmb(ref comboBoxDigIn1InibAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn1, keys.keyRiarmoTipo));

          //Config DigIn2
          decodeCmb(ref comboBoxDigIn2EnableAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeEnable));
          decodeCmb(ref comboBoxDigIn2TipoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeTipo));
          decodeChk(ref checkBoxDigIn2InviaSmsAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeSms));
          decodeChk(ref checkBoxDigIn2InviaMailAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeMail));
          decodeChk(ref checkBoxDigIn2EseguiComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeEXEComando));
          textBoxDigIn2TestoAl.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeTesto);
          decodeCmb(ref comboBoxDigIn2ComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownDigIn2TempoComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeCommTime));
          decodeCmb(ref comboBoxDigIn2Comando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownDigIn2TempoComando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeCommTime2));
          decodeCmb(ref comboBoxDigIn2Comando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownDigIn2TempoComando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeCommTime3));
          decodeNum(ref numericUpDownDigIn2FiltroAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeFiltro));
          decodeNum(ref numericUpDownDigIn2InibAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeRiarmo));
          conf.DigIn2 = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeDest));
          decodeCmb(ref comboBoxDigIn2EnablRientro, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeEnRientro));
          textBoxDigIn2TestoRientro.Text =XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn2, keys.keyAllarmeTestoRientro);
          decodeCmb(ref comboBoxDigIn2InibAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn2, keys.keyRiarmoTipo));

          //Config DigIn3
          decodeCmb(ref comboBoxDigIn3EnableAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeEnable));
          decodeCmb(ref comboBoxDigIn3TipoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeTipo));
          decodeChk(ref checkBoxDigIn3InviaSmsAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeSms));
          decodeChk(ref checkBoxDigIn3InviaMailAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeMail));
          decodeChk(ref checkBoxDigIn3EseguiComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeEXEComando));
          textBoxDigIn3TestoAl.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeTesto);
          decodeCmb(ref comboBoxDigIn3ComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownDigIn3TempoComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeCommTime));
          decodeCmb(ref comboBoxDigIn3Comando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownDigIn3TempoComando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeCommTime2));
          decodeCmb(ref comboBoxDigIn3Comando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownDigIn3TempoComando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeCommTime3));
          decodeNum(ref numericUpDownDigIn3FiltroAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeFiltro));
          decodeNum(ref numericUpDownDigIn3InibAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeRiarmo));
          conf.DigIn3 = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeDest));
          decodeCmb(ref comboBoxDigIn3EnablRientro, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeEnRientro));
          textBoxDigIn3TestoRientro.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn3, keys.keyAllarmeTestoRientro);
          decodeCmb(ref comboBoxDigIn3InibAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn3, keys.keyRiarmoTipo));

          //Config DigIn4
          decodeCmb(ref comboBoxDigIn4EnableAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeEnable));
          decodeCmb(ref comboBoxDigIn4TipoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeTipo));
          decodeChk(ref checkBoxDigIn4InviaSmsAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeSms));
          decodeChk(ref checkBoxDigIn4InviaMailAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeMail));
          decodeChk(ref checkBoxDigIn4EseguiComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeEXEComando));
          textBoxDigIn4TestoAl.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeTesto);
          decodeCmb(ref comboBoxDigIn4ComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownDigIn4TempoComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeCommTime));
          decodeCmb(ref comboBoxDigIn4Comando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownDigIn4TempoComando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeCommTime2));
          decodeCmb(ref comboBoxDigIn4Comando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownDigIn4TempoComando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeCommTime3));
          decodeNum(ref numericUpDownDigIn4FiltroAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeFiltro));
          decodeNum(ref numericUpDownDigIn4InibAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeRiarmo));
          conf.DigIn4 = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeDest));
          decodeCmb(ref comboBoxDigIn4EnablRientro, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeEnRientro));
          textBoxDigIn4TestoRientro.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn4, keys.keyAllarmeTestoRientro);
          decodeCmb(ref comboBoxDigIn4InibAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDigIn4, keys.keyRiarmoTipo));

          //Config Cont1
          decodeCmb(ref comboBoxCont1EnableAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeEnable));
          decodeNum(ref numericUpDownCont1Soglia, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeSoglia));
          decodeChk(ref checkBoxCont1InviaSmsAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeSms));
          decodeChk(ref checkBoxCont1InviaMailAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeMail));
          decodeChk(ref checkBoxCont1EseguiComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeEXEComando));
          textBoxCont1TestoAl.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeTesto);
          decodeCmb(ref comboBoxCont1ComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownCont1TempoComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeCommTime));
          decodeCmb(ref comboBoxCont1Comando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownCont1TempoComando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeCommTime2));
          decodeCmb(ref comboBoxCont1Comando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownCont1TempoComando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeCommTime3)); 
          decodeNum(ref numericUpDownCont1InibAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeRiarmo));
          conf.Cont1 = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont1, keys.keyAllarmeDest));

          //Config Cont2
          decodeCmb(ref comboBoxCont2EnableAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeEnable));
          decodeNum(ref numericUpDownCont2Soglia, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeSoglia));
          decodeChk(ref checkBoxCont2InviaSmsAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeSms));
          decodeChk(ref checkBoxCont2InviaMailAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeMail));
          decodeChk(ref checkBoxCont2EseguiComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeEXEComando));
          textBoxCont2TestoAl.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeTesto);
          decodeCmb(ref comboBoxCont2ComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownCont2TempoComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeCommTime));
          decodeCmb(ref comboBoxCont2Comando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownCont2TempoComando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeCommTime2));
          decodeCmb(ref comboBoxCont2Comando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownCont2TempoComando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeCommTime3)); 
          decodeNum(ref numericUpDownCont2InibAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeRiarmo));
          conf.Cont2 = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont2, keys.keyAllarmeDest));

          //Config Cont3
          decodeCmb(ref comboBoxCont3EnableAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeEnable));
          decodeNum(ref numericUpDownCont3Soglia, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeSoglia));
          decodeChk(ref checkBoxCont3InviaSmsAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeSms));
          decodeChk(ref checkBoxCont3InviaMailAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeMail));
          decodeChk(ref checkBoxCont3EseguiComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeEXEComando));
          textBoxCont3TestoAl.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeTesto);
          decodeCmb(ref comboBoxCont3ComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownCont3TempoComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeCommTime));
          decodeCmb(ref comboBoxCont3Comando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownCont3TempoComando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeCommTime2));
          decodeCmb(ref comboBoxCont3Comando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownCont3TempoComando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeCommTime3)); 
          decodeNum(ref numericUpDownCont3InibAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeRiarmo));
          conf.Cont3 = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont3, keys.keyAllarmeDest));

          //Config Cont4
          decodeCmb(ref comboBoxCont4EnableAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeEnable));
          decodeNum(ref numericUpDownCont4Soglia, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeSoglia));
          decodeChk(ref checkBoxCont4InviaSmsAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeSms));
          decodeChk(ref checkBoxCont4InviaMailAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeMail));
          decodeChk(ref checkBoxCont4EseguiComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeEXEComando));
          textBoxCont4TestoAl.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeTesto);
          decodeCmb(ref comboBoxCont4ComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownCont4TempoComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeCommTime));
          decodeCmb(ref comboBoxCont4Comando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownCont4TempoComando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeCommTime2));
          decodeCmb(ref comboBoxCont4Comando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownCont4TempoComando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeCommTime3)); 
          decodeNum(ref numericUpDownCont4InibAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeRiarmo));
          conf.Cont4 = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgCont4, keys.keyAllarmeDest));

          //Config Tot1
          decodeCmb(ref comboBoxTot1EnableAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeEnable));
          decodeNum(ref numericUpDownTot1Soglia, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeSoglia));
          decodeChk(ref checkBoxTot1InviaSmsAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeSms));
          decodeChk(ref checkBoxTot1InviaMailAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeMail));
          decodeChk(ref checkBoxTot1EseguiComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeEXEComando));
          textBoxTot1TestoAl.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeTesto);
          decodeCmb(ref comboBoxTot1ComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownTot1TempoComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeCommTime));
          decodeCmb(ref comboBoxTot1Comando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownTot1TempoComando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeCommTime2));
          decodeCmb(ref comboBoxTot1Comando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownTot1TempoComando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeCommTime3)); 
          decodeNum(ref numericUpDownTot1InibAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeRiarmo));
          conf.Tot1 = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot1, keys.keyAllarmeDest));

          //Config Tot2
          decodeCmb(ref comboBoxTot2EnableAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeEnable));
          decodeNum(ref numericUpDownTot2Soglia, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeSoglia));
          decodeChk(ref checkBoxTot2InviaSmsAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeSms));
          decodeChk(ref checkBoxTot2InviaMailAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeMail));
          decodeChk(ref checkBoxTot2EseguiComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeEXEComando));
          textBoxTot2TestoAl.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeTesto);
          decodeCmb(ref comboBoxTot2ComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownTot2TempoComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeCommTime));
          decodeCmb(ref comboBoxTot2Comando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownTot2TempoComando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeCommTime2));
          decodeCmb(ref comboBoxTot2Comando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownTot2TempoComando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeCommTime3)); 
          decodeNum(ref numericUpDownTot2InibAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeRiarmo));
          conf.Tot2 = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot2, keys.keyAllarmeDest));

          //Config Tot3
          decodeCmb(ref comboBoxTot3EnableAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeEnable));
          decodeNum(ref numericUpDownTot3Soglia, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeSoglia));
          decodeChk(ref checkBoxTot3InviaSmsAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeSms));
          decodeChk(ref checkBoxTot3InviaMailAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeMail));
          decodeChk(ref checkBoxTot3EseguiComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeEXEComando));
          textBoxTot3TestoAl.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeTesto);
          decodeCmb(ref comboBoxTot3ComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownTot3TempoComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeCommTime));
          decodeCmb(ref comboBoxTot3Comando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownTot3TempoComando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeCommTime2));
          decodeCmb(ref comboBoxTot3Comando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownTot3TempoComando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeCommTime3)); 
          decodeNum(ref numericUpDownTot3InibAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeRiarmo));
          conf.Tot3 = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot3, keys.keyAllarmeDest));

          //Config Tot4
          decodeCmb(ref comboBoxTot4EnableAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeEnable));
          decodeNum(ref numericUpDownTot4Soglia, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeSoglia));
          decodeChk(ref checkBoxTot4InviaSmsAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeSms));
          decodeChk(ref checkBoxTot4InviaMailAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeMail));
          decodeChk(ref checkBoxTot4EseguiComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeEXEComando));
          textBoxTot4TestoAl.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeTesto);
          decodeCmb(ref comboBoxTot4ComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownTot4TempoComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeCommTime));
          decodeCmb(ref comboBoxTot4Comando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownTot4TempoComando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeCommTime2));
          decodeCmb(ref comboBoxTot4Comando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownTot4TempoComando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeCommTime3)); 
          decodeNum(ref numericUpDownTot4InibAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeRiarmo));
          conf.Tot4 = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgTot4, keys.keyAllarmeDest));

          //Config Delta1
          decodeCmb(ref comboBoxDelta1EnableAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeEnable));
          decodeCmb(ref comboBoxDelta1TipoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeTipo));
          decodeNum(ref numericUpDownDelta1Soglia, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeSoglia));
          decodeChk(ref checkBoxDelta1InviaSmsAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeSms));
          decodeChk(ref checkBoxDelta1InviaMailAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeMail));
          decodeChk(ref checkBoxDelta1EseguiComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeEXEComando));
          textBoxDelta1TestoAl.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeTesto);
          decodeCmb(ref comboBoxDelta1ComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownDelta1TempoComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeCommTime));
          decodeCmb(ref comboBoxDelta1Comando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownDelta1TempoComando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeCommTime2));
          decodeCmb(ref comboBoxDelta1Comando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownDelta1TempoComando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeCommTime3)); 
          decodeNum(ref numericUpDownDelta1InibAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeRiarmo));
          conf.Delta1 = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta1, keys.keyAllarmeDest));
          decodeCmb(ref comboBoxDelta1InibAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta1, keys.keyRiarmoTipo));

          //Config Delta2
          decodeCmb(ref comboBoxDelta2EnableAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeEnable));
          decodeCmb(ref comboBoxDelta2TipoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeTipo));
          decodeNum(ref numericUpDownDelta2Soglia, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeSoglia));
          decodeChk(ref checkBoxDelta2InviaSmsAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeSms));
          decodeChk(ref checkBoxDelta2InviaMailAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeMail));
          decodeChk(ref checkBoxDelta2EseguiComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeEXEComando));
          textBoxDelta2TestoAl.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeTesto);
          decodeCmb(ref comboBoxDelta2ComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownDelta2TempoComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeCommTime));
          decodeCmb(ref comboBoxDelta2Comando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownDelta2TempoComando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeCommTime2));
          decodeCmb(ref comboBoxDelta2Comando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownDelta2TempoComando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeCommTime3)); 
          decodeNum(ref numericUpDownDelta2InibAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeRiarmo));
          conf.Delta2 = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta2, keys.keyAllarmeDest));
          decodeCmb(ref comboBoxDelta2InibAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta2, keys.keyRiarmoTipo));

          //Config Delta3
          decodeCmb(ref comboBoxDelta3EnableAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeEnable));
          decodeCmb(ref comboBoxDelta3TipoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeTipo));
          decodeNum(ref numericUpDownDelta3Soglia, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeSoglia));
          decodeChk(ref checkBoxDelta3InviaSmsAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeSms));
          decodeChk(ref checkBoxDelta3InviaMailAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeMail));
          decodeChk(ref checkBoxDelta3EseguiComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeEXEComando));
          textBoxDelta3TestoAl.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeTesto);
          decodeCmb(ref comboBoxDelta3ComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownDelta3TempoComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeCommTime));
          decodeCmb(ref comboBoxDelta3Comando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownDelta3TempoComando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeCommTime2));
          decodeCmb(ref comboBoxDelta3Comando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownDelta3TempoComando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeCommTime3)); 
          decodeNum(ref numericUpDownDelta3InibAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeRiarmo));
          conf.Delta3 = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta3, keys.keyAllarmeDest));
          decodeCmb(ref comboBoxDelta3InibAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta3, keys.keyRiarmoTipo));

          //Config Delta4
          decodeCmb(ref comboBoxDelta4EnableAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeEnable));
          decodeCmb(ref comboBoxDelta4TipoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeTipo));
          decodeNum(ref numericUpDownDelta4Soglia, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeSoglia));
          decodeChk(ref checkBoxDelta4InviaSmsAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeSms));
          decodeChk(ref checkBoxDelta4InviaMailAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeMail));
          decodeChk(ref checkBoxDelta4EseguiComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeEXEComando));
          textBoxDelta4TestoAl.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeTesto);
          decodeCmb(ref comboBoxDelta4ComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownDelta4TempoComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeCommTime));
          decodeCmb(ref comboBoxDelta4Comando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownDelta4TempoComando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeCommTime2));
          decodeCmb(ref comboBoxDelta4Comando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownDelta4TempoComando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeCommTime3)); 
          decodeNum(ref numericUpDownDelta4InibAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeRiarmo));
          conf.Delta4 = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta4, keys.keyAllarmeDest));
          decodeCmb(ref comboBoxDelta4InibAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgDelta4, keys.keyRiarmoTipo));

          //Config blackout
          decodeCmb(ref comboBoxBlackoutEnableAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeEnable));
          decodeNum(ref numericUpDownBlackoutSoglia, XmlReader.xmlRead(keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeSoglia));
          decodeNum(ref numericUpDownRientroBlackoutSoglia, XmlReader.xmlRead(keys.keyConf, keys.keyCfgBlackout, keys.keyRientroAllarmeSoglia));
          decodeChk(ref checkBoxBlackoutInviaSmsAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeSms));
          decodeChk(ref checkBoxBlackoutInviaMailAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeMail));
          decodeChk(ref checkBoxBlackoutEseguiComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeEXEComando));
          textBoxBlackoutTestoAl.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeTesto);
          decodeCmb(ref comboBoxBlackoutComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownBlackoutTempoComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeCommTime));
          decodeCmb(ref comboBoxBlackoutComando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownBlackoutTempoComando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeCommTime2));
          decodeCmb(ref comboBoxBlackoutComando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownBlackoutTempoComando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeCommTime3)); 
          decodeNum(ref numericUpDownBlackoutInibAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeRiarmo));
          conf.Blackout = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgBlackout, keys.keyAllarmeDest));

          //config rientro blackout
          decodeCmb(ref comboBoxRientroBlackoutEnableAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgRientroBlackout, keys.keyAllarmeEnable));
          textBoxRientroBlackoutTestoAl.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgRientroBlackout, keys.keyAllarmeTesto);

          //Config leak 1
          decodeCmb(ref comboBoxLeak1Enable, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeEnable));
          decodeNum(ref numericUpDownLeak1Soglia, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeSoglia));
          decodeChk(ref checkBoxLeak1InviaSms, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeSms));
          decodeChk(ref checkBoxLeak1InviaMail, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeMail));
          decodeChk(ref checkBoxLeak1EseguiComando, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeEXEComando));
          textBoxLeak1Testo.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeTesto);
          decodeCmb(ref comboBoxLeak1Comando, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownLeak1TempoComando, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeCommTime));
          decodeCmb(ref comboBoxLeak1Comando2, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownLeak1TempoComando2, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeCommTime2));
          decodeCmb(ref comboBoxLeak1Comando3, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownLeak1TempoComando3, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeCommTime3)); 
          decodeNum(ref numericUpDownLeak1Inib, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeRiarmo));
          conf.Leak1 = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak1, keys.keyAllarmeDest));
          decodeCmb(ref comboBoxLeak1Inib, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak1, keys.keyRiarmoTipo));
          
          //Config leak 2
          decodeCmb(ref comboBoxLeak2Enable, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeEnable));
          decodeNum(ref numericUpDownLeak2Soglia, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeSoglia));
          decodeChk(ref checkBoxLeak2InviaSms, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeSms));
          decodeChk(ref checkBoxLeak2InviaMail, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeMail));
          decodeChk(ref checkBoxLeak2EseguiComando, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeEXEComando));
          textBoxLeak2Testo.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeTesto);
          decodeCmb(ref comboBoxLeak2Comando, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownLeak2TempoComando, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeCommTime));
          decodeCmb(ref comboBoxLeak2Comando2, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownLeak2TempoComando2, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeCommTime2));
          decodeCmb(ref comboBoxLeak2Comando3, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownLeak2TempoComando3, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeCommTime3)); 
          decodeNum(ref numericUpDownLeak2Inib, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeRiarmo));
          conf.Leak2 = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak2, keys.keyAllarmeDest));
          decodeCmb(ref comboBoxLeak2Inib, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak2, keys.keyRiarmoTipo));

          //Config leak 3
          decodeCmb(ref comboBoxLeak3Enable, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeEnable));
          decodeNum(ref numericUpDownLeak3Soglia, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeSoglia));
          decodeChk(ref checkBoxLeak3InviaSms, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeSms));
          decodeChk(ref checkBoxLeak3InviaMail, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeMail));
          decodeChk(ref checkBoxLeak3EseguiComando, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeEXEComando));
          textBoxLeak3Testo.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeTesto);
          decodeCmb(ref comboBoxLeak3Comando, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownLeak3TempoComando, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeCommTime));
          decodeCmb(ref comboBoxLeak3Comando2, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownLeak3TempoComando2, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeCommTime2));
          decodeCmb(ref comboBoxLeak3Comando3, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownLeak3TempoComando3, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeCommTime3)); 
          decodeNum(ref numericUpDownLeak3Inib, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeRiarmo));
          conf.Leak3 = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak3, keys.keyAllarmeDest));
          decodeCmb(ref comboBoxLeak3Inib, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak3, keys.keyRiarmoTipo));
          
          //Config leak 4
          decodeCmb(ref comboBoxLeak4Enable, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeEnable));
          decodeNum(ref numericUpDownLeak4Soglia, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeSoglia));
          decodeChk(ref checkBoxLeak4InviaSms, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeSms));
          decodeChk(ref checkBoxLeak4InviaMail, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeMail));
          decodeChk(ref checkBoxLeak4EseguiComando, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeEXEComando));
          textBoxLeak4Testo.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeTesto);
          decodeCmb(ref comboBoxLeak4Comando, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownLeak4TempoComando, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeCommTime));
          decodeCmb(ref comboBoxLeak4Comando2, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownLeak4TempoComando2, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeCommTime2));
          decodeCmb(ref comboBoxLeak4Comando3, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownLeak4TempoComando3, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeCommTime3)); 
          decodeNum(ref numericUpDownLeak4Inib, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeRiarmo));
          conf.Leak4 = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak4, keys.keyAllarmeDest));
          decodeCmb(ref comboBoxLeak4Inib, XmlReader.xmlRead(keys.keyConf, keys.keyCfgLeak4, keys.keyRiarmoTipo));

          //Config contaore 1
          decodeCmb(ref comboBoxHours1EnableAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeEnable));
          decodeCmb(ref comboBoxHours1LogicaAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeTipo));
          decodeNum(ref numericUpDownHours1Soglia, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeSoglia));
          decodeChk(ref checkBoxHours1InviaSmsAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeSms));
          decodeChk(ref checkBoxHours1InviaMailAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeMail));
          decodeChk(ref checkBoxHours1EseguiComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeEXEComando));
          textBoxHours1TestoAl.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeTesto);
          decodeCmb(ref comboBoxHours1ComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownHours1TempoComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeCommTime));
          decodeCmb(ref comboBoxHours1Comando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownHours1TempoComando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeCommTime2));
          decodeCmb(ref comboBoxHours1Comando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownHours1TempoComando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeCommTime3)); 
          decodeNum(ref numericUpDownHours1InibAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeRiarmo));
          conf.Hours1 = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours1, keys.keyAllarmeDest));
          decodeChk(ref checkBoxResetHours1, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours1, keys.keyResetContaore));

          //Config contaore 2
          decodeCmb(ref comboBoxHours2EnableAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeEnable));
          decodeCmb(ref comboBoxHours2LogicaAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeTipo));
          decodeNum(ref numericUpDownHours2Soglia, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeSoglia));
          decodeChk(ref checkBoxHours2InviaSmsAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeSms));
          decodeChk(ref checkBoxHours2InviaMailAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeMail));
          decodeChk(ref checkBoxHours2EseguiComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeEXEComando));
          textBoxHours2TestoAl.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeTesto);
          decodeCmb(ref comboBoxHours2ComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownHours2TempoComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeCommTime));
          decodeCmb(ref comboBoxHours2Comando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownHours2TempoComando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeCommTime2));
          decodeCmb(ref comboBoxHours2Comando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownHours2TempoComando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeCommTime3)); 
          decodeNum(ref numericUpDownHours2InibAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeRiarmo));
          conf.Hours2 = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours2, keys.keyAllarmeDest));
          decodeChk(ref checkBoxResetHours2, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours2, keys.keyResetContaore));

          //Config contaore 3
          decodeCmb(ref comboBoxHours3EnableAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeEnable));
          decodeCmb(ref comboBoxHours3LogicaAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeTipo));
          decodeNum(ref numericUpDownHours3Soglia, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeSoglia));
          decodeChk(ref checkBoxHours3InviaSmsAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeSms));
          decodeChk(ref checkBoxHours3InviaMailAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeMail));
          decodeChk(ref checkBoxHours3EseguiComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeEXEComando));
          textBoxHours3TestoAl.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeTesto);
          decodeCmb(ref comboBoxHours3ComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownHours3TempoComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeCommTime));
          decodeCmb(ref comboBoxHours3Comando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownHours3TempoComando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeCommTime2));
          decodeCmb(ref comboBoxHours3Comando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownHours3TempoComando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeCommTime3)); 
          decodeNum(ref numericUpDownHours3InibAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeRiarmo));
          conf.Hours3 = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours3, keys.keyAllarmeDest));
          decodeChk(ref checkBoxResetHours3, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours3, keys.keyResetContaore));

          //Config contaore 4
          decodeCmb(ref comboBoxHours4EnableAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeEnable));
          decodeCmb(ref comboBoxHours4LogicaAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeTipo));
          decodeNum(ref numericUpDownHours4Soglia, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeSoglia));
          decodeChk(ref checkBoxHours4InviaSmsAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeSms));
          decodeChk(ref checkBoxHours4InviaMailAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeMail));
          decodeChk(ref checkBoxHours4EseguiComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeEXEComando));
          textBoxHours4TestoAl.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeTesto);
          decodeCmb(ref comboBoxHours4ComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownHours4TempoComandoAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeCommTime));
          decodeCmb(ref comboBoxHours4Comando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownHours4TempoComando2Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeCommTime2));
          decodeCmb(ref comboBoxHours4Comando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownHours4TempoComando3Al, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeCommTime3)); 
          decodeNum(ref numericUpDownHours4InibAl, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeRiarmo));
          conf.Hours4 = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours4, keys.keyAllarmeDest));
          decodeChk(ref checkBoxResetHours4, XmlReader.xmlRead(keys.keyConf, keys.keyCfgHours4, keys.keyResetContaore));

          //Timer
          if(conf.readXmlTimer(XmlReader, this.numTimerPeriodici, this.numTimerCalendari) != true)
          {
            conf.initializeTimers(this.numTimerPeriodici, this.numTimerCalendari);
            throw new Exceptions.LetturaFileException(Properties.Resources.ErrReadTimer);
          }

          readLogTimer();

          //Ring Commmand
          decodeCmb(ref comboBoxEnableRing, XmlReader.xmlRead(keys.keyConf, keys.keyRingCommand, keys.keyAbilitazione));
          decodeCmb(ref comboBoxRingCommand1, XmlReader.xmlRead(keys.keyConf, keys.keyRingCommand, keys.keyExeComm1));
          decodeNum(ref numericUpDownRingCommand1Time, XmlReader.xmlRead(keys.keyConf, keys.keyRingCommand, keys.keyAllarmeCommTime));
          decodeCmb(ref comboBoxRingCommand2, XmlReader.xmlRead(keys.keyConf, keys.keyRingCommand, keys.keyExeComm2));
          decodeNum(ref numericUpDownRingCommand2Time, XmlReader.xmlRead(keys.keyConf, keys.keyRingCommand, keys.keyAllarmeCommTime2));
          decodeCmb(ref comboBoxRingCommand3, XmlReader.xmlRead(keys.keyConf, keys.keyRingCommand, keys.keyExeComm3));
          decodeNum(ref numericUpDownRingCommand3Time, XmlReader.xmlRead(keys.keyConf, keys.keyRingCommand, keys.keyAllarmeCommTime3));
          decodeCmb(ref comboBoxAckRing, XmlReader.xmlRead(keys.keyConf, keys.keyRingCommand, keys.keyAckRing));
          decodeCmb(ref comboBoxAckSms, XmlReader.xmlRead(keys.keyConf, keys.keyRingCommand, keys.keyAckSms));
          decodeNum(ref numericUpDownDurataAck, XmlReader.xmlRead(keys.keyConf, keys.keyRingCommand, keys.keyAckRingDurata));
          decodeChk(ref checkBoxRingLog, XmlReader.xmlRead(keys.keyConf, keys.keyRingCommand, keys.keyLogEnable));

          //Ring orari
          decodeCmb(ref comboBoxRingAttivazione, XmlReader.xmlRead(keys.keyConf, keys.keyRingOrari, keys.keyRingEnOrari));
          decodeNum(ref numericUpDownRingOnOreLun, XmlReader.xmlRead(keys.keyConf, keys.keyRingOrari, keys.keyRingOnOreLun));
          decodeNum(ref numericUpDownRingOnMinutiLun, XmlReader.xmlRead(keys.keyConf, keys.keyRingOrari, keys.keyRingOnMinLun));
          decodeNum(ref numericUpDownRingOffOreLun, XmlReader.xmlRead(keys.keyConf, keys.keyRingOrari, keys.keyRingOffOreLun));
          decodeNum(ref numericUpDownRingOffMinutiLun, XmlReader.xmlRead(keys.keyConf, keys.keyRingOrari, keys.keyRingOffMinLun));
          decodeNum(ref numericUpDownRingOnOreMar, XmlReader.xmlRead(keys.keyConf, keys.keyRingOrari, keys.keyRingOnOreMar));
          decodeNum(ref numericUpDownRingOnMinutiMar , XmlReader.xmlRead(keys.keyConf, keys.keyRingOrari, keys.keyRingOnMinMar));
          decodeNum(ref numericUpDownRingOffOreMar, XmlReader.xmlRead(keys.keyConf, keys.keyRingOrari, keys.keyRingOffOreMar));
          decodeNum(ref numericUpDownRingOffMinutiMar, XmlReader.xmlRead(keys.keyConf, keys.keyRingOrari, keys.keyRingOffMinMar));
          decodeNum(ref numericUpDownRingOnOreMer, XmlReader.xmlRead(keys.keyConf, keys.keyRingOrari, keys.keyRingOnOreMer));
          decodeNum(ref numericUpDownRingOnMinutiMer, XmlReader.xmlRead(keys.keyConf, keys.keyRingOrari, keys.keyRingOnMinMer));
          decodeNum(ref numericUpDownRingOffOreMer, XmlReader.xmlRead(keys.keyConf, keys.keyRingOrari, keys.keyRingOffOreMer));
          decodeNum(ref numericUpDownRingOffMinutiMer, XmlReader.xmlRead(keys.keyConf, keys.keyRingOrari, keys.keyRingOffMinMer));
          decodeNum(ref numericUpDownRingOnOreGio, XmlReader.xmlRead(keys.keyConf, keys.keyRingOrari, keys.keyRingOnOreGio));
          decodeNum(ref numericUpDownRingOnMinutiGio, XmlReader.xmlRead(keys.keyConf, keys.keyRingOrari, keys.keyRingOnMinGio));
          decodeNum(ref numericUpDownRingOffOreGio, XmlReader.xmlRead(keys.keyConf, keys.keyRingOrari, keys.keyRingOffOreGio));
          decodeNum(ref numericUpDownRingOffMinutiGio, XmlReader.xmlRead(keys.keyConf, keys.keyRingOrari, keys.keyRingOffMinGio));
          decodeNum(ref numericUpDownRingOnOreVen, XmlReader.xmlRead(keys.keyConf, keys.keyRingOrari, keys.keyRingOnOreVen));
          decodeNum(ref numericUpDownRingOnMinutiVen, XmlReader.xmlRead(keys.keyConf, keys.keyRingOrari, keys.keyRingOnMinVen));
          decodeNum(ref numericUpDownRingOffOreVen, XmlReader.xmlRead(keys.keyConf, keys.keyRingOrari, keys.keyRingOffOreVen));
          decodeNum(ref numericUpDownRingOffMinutiVen, XmlReader.xmlRead(keys.keyConf, keys.keyRingOrari, keys.keyRingOffMinVen));
          decodeNum(ref numericUpDownRingOnOreSab, XmlReader.xmlRead(keys.keyConf, keys.keyRingOrari, keys.keyRingOnOreSab));
          decodeNum(ref numericUpDownRingOnMinutiSab, XmlReader.xmlRead(keys.keyConf, keys.keyRingOrari, keys.keyRingOnMinSab));
          decodeNum(ref numericUpDownRingOffOreSab, XmlReader.xmlRead(keys.keyConf, keys.keyRingOrari, keys.keyRingOffOreSab));
          decodeNum(ref numericUpDownRingOffMinutiSab, XmlReader.xmlRead(keys.keyConf, keys.keyRingOrari, keys.keyRingOffMinSab));
          decodeNum(ref numericUpDownRingOnOreDom, XmlReader.xmlRead(keys.keyConf, keys.keyRingOrari, keys.keyRingOnOreDom));
          decodeNum(ref numericUpDownRingOnMinutiDom, XmlReader.xmlRead(keys.keyConf, keys.keyRingOrari, keys.keyRingOnMinDom));
          decodeNum(ref numericUpDownRingOffOreDom, XmlReader.xmlRead(keys.keyConf, keys.keyRingOrari, keys.keyRingOffOreDom));
          decodeNum(ref numericUpDownRingOffMinutiDom, XmlReader.xmlRead(keys.keyConf, keys.keyRingOrari, keys.keyRingOffMinDom));

          //Fast command
          decodeFastCmd(ref ComboBoxFast0 , XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFast0));
          decodeFastCmd(ref ComboBoxFast1 , XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFast1));
          decodeFastCmd(ref ComboBoxFast2, XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFast2));
          decodeFastCmd(ref ComboBoxFast3 , XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFast3));
          decodeFastCmd(ref ComboBoxFast4 , XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFast4));
          decodeFastCmd(ref ComboBoxFast5 , XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFast5));
          decodeFastCmd(ref ComboBoxFast6 , XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFast6));
          decodeFastCmd(ref ComboBoxFast7 , XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFast7));
          decodeFastCmd(ref ComboBoxFast8 , XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFast8));
          decodeFastCmd(ref ComboBoxFast9 , XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFast9));
          decodeFastCmd(ref ComboBoxFast10 , XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFast10));
          decodeFastCmd(ref ComboBoxFast11, XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFast11));
          decodeFastCmd(ref ComboBoxFast12, XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFast12));
          decodeFastCmd(ref ComboBoxFast13 , XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFast13));
          decodeFastCmd(ref ComboBoxFast14 , XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFast14));
          decodeFastCmd(ref ComboBoxFast15 , XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFast15));
          textBoxFast0.Text = XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyTxtFast0);
          textBoxFast1.Text = XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyTxtFast1);
          textBoxFast2.Text = XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyTxtFast2);
          textBoxFast3.Text = XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyTxtFast3);
          textBoxFast4.Text = XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyTxtFast4);
          textBoxFast5.Text = XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyTxtFast5);
          textBoxFast6.Text = XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyTxtFast6);
          textBoxFast7.Text = XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyTxtFast7);
          textBoxFast8.Text = XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyTxtFast8);
          textBoxFast9.Text = XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyTxtFast9);
          textBoxFast10.Text = XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyTxtFast10);
          textBoxFast11.Text = XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyTxtFast11);
          textBoxFast12.Text = XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyTxtFast12);
          textBoxFast13.Text = XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyTxtFast13);
          textBoxFast14.Text = XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyTxtFast14);
          textBoxFast15.Text = XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyTxtFast15);
          decodeNum(ref NumUpDownTempoFastOut1, XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFastTime0));
          decodeNum(ref NumUpDownTempoFastOut2, XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyFastTime1));
          decodeCmb(ref comboBoxStatusCfg, XmlReader.xmlRead(keys.keyConf, keys.keyFastCommand, keys.keyStatus));

          //Configurazione Caldaia
          decodeCmb(ref comboBoxUnitaMisuraCaldaia, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaia, keys.keyUnit));
          decodeCmb(ref comboBoxSensoreCaldaia, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaia, keys.keySensore));
          decodeNum(ref numericUpDownFiltroAllarmeCaldaia, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaia, keys.keyDelayAllarme));
          decodeCmb(ref comboBoxComfortEnableCaldaia, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaia, keys.keyAbilitazione));
          decodeNum(ref numericUpDownTempComfortCaldaia, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaia, keys.keyTempComfort));
          decodeNum(ref numericUpDownIsteresiComfortCaldaia, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaia, keys.keyIsteresiComfort));
          decodeCmb(ref comboBoxComandoAccensioneCaldaia, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaia, keys.keyComandoAccensione));
          decodeNum(ref numericUpDownTempoComandoTcomfort1, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaia, keys.keyComandoAccensioneTime));
          decodeCmb(ref comboBoxComandoSpegnimentoCaldaia, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaia, keys.keyComandoSpegnimento));
          decodeNum(ref numericUpDownTempoComandoTcomfort2, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaia, keys.keyComandoSpegnimentoTime));
          decodeCmb(ref comboBoxTMaxEnableCaldaia, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeEnable));
          decodeNum(ref numericUpDownTMaxSogliaCaldaia, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeSoglia));
          decodeChk(ref checkBoxTMaxInviaSmsCaldaia, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeSms));
          decodeChk(ref checkBoxTMaxInviaMailCaldaia, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeMail));
          decodeChk(ref checkBoxTMaxExeCom1Caldaia, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeEXEComando));
          textBoxTMaxTestoCaldaia.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeTesto);
          decodeCmb(ref comboBoxTMaxComando1Caldaia, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownTMaxTempoComando1Caldaia, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeCommTime));
          decodeCmb(ref comboBoxTMaxComando2Caldaia, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownTMaxTempoComando2Caldaia, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeCommTime2));
          decodeCmb(ref comboBoxTMaxComando3Caldaia, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownTMaxTempoComando3Caldaia, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeCommTime3));
          decodeNum(ref numericUpDownTMaxIsteresiCaldaia, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaiaMax, keys.keyIsteresi));
          conf.TempMax = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCaldaiaMax, keys.keyAllarmeDest));
          decodeCmb(ref comboBoxTMinEnableCaldaia, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeEnable));
          decodeNum(ref numericUpDownTMinSogliaCaldaia, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeSoglia));
          decodeChk(ref checkBoxTMinInviaSmsCaldaia, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeSms));
          decodeChk(ref checkBoxTMinInviaMailCaldaia, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeMail));
          decodeChk(ref checkBoxTMinExeCom1Caldaia, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeEXEComando));
          textBoxTMinTestoCaldaia.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeTesto);
          decodeCmb(ref comboBoxTMinComando1Caldaia, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownTMinTempoComando1Caldaia, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeCommTime));
          decodeCmb(ref comboBoxTMinComando2Caldaia, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownTMinTempoComando2Caldaia, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeCommTime2));
          decodeCmb(ref comboBoxTMinComando3Caldaia, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownTMinTempoComando3Caldaia, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeCommTime3));
          decodeNum(ref numericUpDownTMinIsteresiCaldaia, XmlReader.xmlRead(keys.keyConf, keys.keyCaldaiaMin, keys.keyIsteresi));
          conf.TempMin = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCaldaiaMin, keys.keyAllarmeDest));

          //Config corrente stratore
          decodeCmb(ref comboBoxCorrStrEnable, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCorrStr, keys.keyAllarmeEnable));
          decodeNum(ref numericUpDownCorrStrSoglia, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCorrStr, keys.keyAllarmeSoglia));
          decodeChk(ref checkBoxCorrStrInviaSms, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCorrStr, keys.keyAllarmeSms));
          decodeChk(ref checkBoxCorrStrInviaMail, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCorrStr, keys.keyAllarmeMail));
          decodeChk(ref checkBoxCorrStrExeAct, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCorrStr, keys.keyAllarmeEXEComando));
          textBoxCorrStrTesto.Text = XmlReader.xmlRead(keys.keyConf, keys.keyCfgCorrStr, keys.keyAllarmeTesto);
          decodeCmb(ref comboBoxCorrStrCommand1, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCorrStr, keys.keyAllarmeComm));
          decodeNum(ref numericUpDownCorrStrComTime1, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCorrStr, keys.keyAllarmeCommTime));
          decodeCmb(ref comboBoxCorrStrCommand2, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCorrStr, keys.keyAllarmeComm2));
          decodeNum(ref numericUpDownCorrStrComTime2, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCorrStr, keys.keyAllarmeCommTime2));
          decodeCmb(ref comboBoxCorrStrCommand3, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCorrStr, keys.keyAllarmeComm3));
          decodeNum(ref numericUpDownCorrStrComTime3, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCorrStr, keys.keyAllarmeCommTime3));
          decodeNum(ref numericUpDownCorrStrInib, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCorrStr, keys.keyAllarmeRiarmo));
          conf.CorrStr = decodeUINT32(XmlReader.xmlRead(keys.keyConf, keys.keyCfgCorrStr, keys.keyAllarmeDest));
          decodeCmb(ref comboBoxCorrStrInib, XmlReader.xmlRead(keys.keyConf, keys.keyCfgCorrStr, keys.keyRiarmoTipo));

          //Configurazione piscina
          decodeCmb(ref comboBoxAbilitaControlloPiscina, XmlReader.xmlRead(keys.keyConf, keys.keyPool, keys.keyAbilita));
          decodeNum(ref numericUpDownStartScalaAmperePiscina, XmlReader.xmlRead(keys.keyConf, keys.keyPool, keys.keyFondoScala1));
          decodeNum(ref numericUpDownStopScalaAmperePiscina, XmlReader.xmlRead(keys.keyConf, keys.keyPool, keys.keyFondoScala2));
          decodeNum(ref numericUpDownStartScalaGradiPiscina, XmlReader.xmlRead(keys.keyConf, keys.keyPool, keys.keyFondoScalaTecnico1));
          decodeNum(ref numericUpDownStopScalaGradiPiscina, XmlReader.xmlRead(keys.keyConf, keys.keyPool, keys.keyFondoScalaTecnico2));
          decodeCmb(ref comboBoxScalaPiscina, XmlReader.xmlRead(keys.keyConf, keys.keyPool, keys.keyComboBoxInAnTipo));
          decodeCmb(ref comboBoxScalaGradiPiscina, XmlReader.xmlRead(keys.keyConf, keys.keyPool, keys.keyUnit));
          decodeNum(ref numericUpDownSogliaMinPiscina, XmlReader.xmlRead(keys.keyConf, keys.keyPool, keys.keySoglia1));
          decodeNum(ref numericUpDownSogliaLowPiscina, XmlReader.xmlRead(keys.keyConf, keys.keyPool, keys.keySoglia2));
          decodeNum(ref numericUpDownSogliaHighPiscina, XmlReader.xmlRead(keys.keyConf, keys.keyPool, keys.keySoglia3));
          decodeNum(ref numericUpDownSogliaMaxPiscina, XmlReader.xmlRead(keys.keyConf, keys.keyPool, keys.keySoglia4));
          decodeNum(ref numericUpDownOreAccensionePiscina1, XmlReader.xmlRead(keys.keyConf, keys.keyPool, keys.keyOreOn1));
          decodeNum(ref numericUpDownOreAccensionePiscina2, XmlReader.xmlRead(keys.keyConf, keys.keyPool, keys.keyOreOn2));
          decodeNum(ref numericUpDownOreAccensionePiscina3, XmlReader.xmlRead(keys.keyConf, keys.keyPool, keys.keyOreOn3));
          decodeNum(ref numericUpDownOreAccensionePiscina4, XmlReader.xmlRead(keys.keyConf, keys.keyPool, keys.keyOreOn4));
          decodeNum(ref numericUpDownOreAccensionePiscina5, XmlReader.xmlRead(keys.keyConf, keys.keyPool, keys.keyOreOn5));
          decodeNum(ref numericUpDownAccensioniPompaPiscina, XmlReader.xmlRead(keys.keyConf, keys.keyPool, keys.keyNumAccensioni));
          decodeNum(ref numericUpDownOraPrimaAccensionePompaPiscina, XmlReader.xmlRead(keys.keyConf, keys.keyPool, keys.keyOraOn));
          decodeNum(ref numericUpDownMinutiPrimaAccensionePompaPiscina, XmlReader.xmlRead(keys.keyConf, keys.keyPool, keys.keyMinutiOn));
          decodeCmb(ref comboBoxUscitaPompaPiscina, XmlReader.xmlRead(keys.keyConf, keys.keyPool, keys.keyUscita));

          //Configurazione timer luci piscina
          decodeChk(ref checkBoxLunTimerLuciPiscina, XmlReader.xmlRead(keys.keyConf, keys.keyPoolLuci, keys.keyTimerLun));
          decodeChk(ref checkBoxMarTimerLuciPiscina, XmlReader.xmlRead(keys.keyConf, keys.keyPoolLuci, keys.keyTimerMar));
          decodeChk(ref checkBoxMerTimerLuciPiscina, XmlReader.xmlRead(keys.keyConf, keys.keyPoolLuci, keys.keyTimerMer));
          decodeChk(ref checkBoxGioTimerLuciPiscina, XmlReader.xmlRead(keys.keyConf, keys.keyPoolLuci, keys.keyTimerGio));
          decodeChk(ref checkBoxVenTimerLuciPiscina, XmlReader.xmlRead(keys.keyConf, keys.keyPoolLuci, keys.keyTimerVen));
          decodeChk(ref checkBoxSabTimerLuciPiscina, XmlReader.xmlRead(keys.keyConf, keys.keyPoolLuci, keys.keyTimerSab));
          decodeChk(ref checkBoxDomTimerLuciPiscina, XmlReader.xmlRead(keys.keyConf, keys.keyPoolLuci, keys.keyTimerDom));
          decodeChk(ref checkBoxLunTimerLuciPiscinaOff, XmlReader.xmlRead(keys.keyConf, keys.keyPoolLuci, keys.keyTimerLunOff));
          decodeChk(ref checkBoxMarTimerLuciPiscinaOff, XmlReader.xmlRead(keys.keyConf, keys.keyPoolLuci, keys.keyTimerMarOff));
          decodeChk(ref checkBoxMerTimerLuciPiscinaOff, XmlReader.xmlRead(keys.keyConf, keys.keyPoolLuci, keys.keyTimerMerOff));
          decodeChk(ref checkBoxGioTimerLuciPiscinaOff, XmlReader.xmlRead(keys.keyConf, keys.keyPoolLuci, keys.keyTimerGioOff));
          decodeChk(ref checkBoxVenTimerLuciPiscinaOff, XmlReader.xmlRead(keys.keyConf, keys.keyPoolLuci, keys.keyTimerVenOff));
          decodeChk(ref checkBoxSabTimerLuciPiscinaOff, XmlReader.xmlRead(keys.keyConf, keys.keyPoolLuci, keys.keyTimerSabOff));
          decodeChk(ref checkBoxDomTimerLuciPiscinaOff, XmlReader.xmlRead(keys.keyConf, keys.keyPoolLuci, keys.keyTimerDomOff));
          decodeCmb(ref comboBox_luci_on, XmlReader.xmlRead(keys.keyConf, keys.keyPoolLuci, keys.keyLuciOn));
          decodeCmb(ref comboBox_luci_off, XmlReader.xmlRead(keys.keyConf, keys.keyPoolLuci, keys.keyLuciOff));
          decodeNum(ref numericUpDownOreLuciPiscinaOn, XmlReader.xmlRead(keys.keyConf, keys.keyPoolLuci, keys.keyLuciOnOre));
          decodeNum(ref numericUpDownMinLuciPiscinaOn, XmlReader.xmlRead(keys.keyConf, keys.keyPoolLuci, keys.keyLuciOnMin));
          decodeNum(ref numericUpDownOffsetLuciOn, XmlReader.xmlRead(keys.keyConf, keys.keyPoolLuci, keys.keyLuciOnOffset));
          decodeNum(ref numericUpDownOreLuciPiscinaOff, XmlReader.xmlRead(keys.keyConf, keys.keyPoolLuci, keys.keyLuciOffOre));
          decodeNum(ref numericUpDownMinLuciPiscinaOff, XmlReader.xmlRead(keys.keyConf, keys.keyPoolLuci, keys.keyLuciOffMin));
          decodeNum(ref numericUpDownOffsetLuciOff, XmlReader.xmlRead(keys.keyConf, keys.keyPoolLuci, keys.keyLuciOffOffset));
          decodeCmb(ref comboBoxUscitaLuciPiscina, XmlReader.xmlRead(keys.keyConf, keys.keyPoolLuci, keys.keyUscita));

          //fase finale di copia valori contatti
          conf.buildDataGridViewContatti(this.dataGridViewNumeri, conf.phoneNum);
          conf.buildDataGridViewContatti(this.dataGridViewMail, conf.mailAdd);
          conf.buildDataGridViewLogVariabili(this.dataGridViewLogVariabili, conf.ListaVariabili, conf.readModbus);
          conf.buildDataGridViewTimer(ref this.dataGridViewTimers);

          bRes = true;
        }
        catch(Exception ex)
        {
          this.errMessage = ex.Message;
          bRes = false;
        }

      return bRes;
    }

    }
}
