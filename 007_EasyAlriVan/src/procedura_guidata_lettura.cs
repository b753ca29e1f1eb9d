/*
 * Reads the whole device configuration over Modbus RTU on a serial port and loads it into the
 * wizard's controls and into conf. receiveModbus reopens the port and sets the slave parameters on
 * mRtu. It then works through a fixed sequence of sections, and each one looks up its register
 * address and length in the label map this.registri before reading. Many sections branch on
 * isZgprs: those units give one-register event flags for the OLD decoder, while other units give
 * two-register flags plus operator blocks. Any empty reply or exception is reported through
 * rcvModbusError and returns false.
 */
using System;
using System.Windows.Forms;
using System.IO.Ports;
using System.Resources;

namespace Easy_AlriVan
{
    /*—————————————————————————————————————————————————————*/

    public partial class procedura_guidata : Form
    {
        /*—————————————————————————————————————————————————————*/

        /// <summary>
        /// Gestisce la ricezione della configurazione via modbus
        /// </summary>
        /// <returns>true=>ok - false=>errore</returns>
        private bool receiveModbus(ref ProgressBar bar)
        {
            // Any exception thrown during the read sequence ends in the catch below, which reports
            // it through rcvModbusError and returns false.
            try
            {
                /* chiusura porta seriale */
                if (mCom.Serial_isOpen())
                {
                    // The port is closed first if it is already open, so the Serial_Open call
                    // below starts from a closed port and applies its own settings: 115200 baud,
                    // no parity, 8 data bits, one stop bit and no handshake.
                    mCom.Serial_Close();
                }

                /* apertura porta seriale */
                mCom.Serial_Open(com, 115200, Parity.None, 8, StopBits.One, 300, Handshake.None);

                /* assegnazione porta ad oggetto MODBUS */
                mRtu.Modbus_setSerial(ref mCom);

                /* parametri MODBUS */
                mRtu.nRetry = 3;
                // The slave parameters are set on mRtu once, before the first request, and every
                // Read_Holding_Registers call in this method uses them: retry count 3, slave
                // address 1 and a timeout of 1000 in mRtu's own unit.
                mRtu.Address = 1;
                mRtu.Timeout = 1000;

                /* controllo se la porta è stata aperta correttamente */
                if (mCom.Serial_isOpen())
                {
                    /* abilito uscite RTS e DTR */
                    mCom.setDTR(true);
                    // DTR and RTS are raised only after Serial_isOpen confirms the port. The port
                    // state is checked again here rather than assumed from the Serial_Open call
                    // above.
                    mCom.setRTS(true);
                }
                else
                {
                    // If the port is not open, the method returns false at once, before any
                    // request is sent. Unlike the failed reads below, this path does not call
                    // rcvModbusError, so no error message comes from it.
                    return false;
                }

                // One buffer holds every reply. An empty array from Read_Holding_Registers means
                // the read failed. Each read below checks for that, reports it and returns false,
                // so the form keeps whatever was filled before the failing read.
                int[] registri;
                // valore is scratch space reused by several sections: a 32-bit weighing threshold,
                // a DI flag word held across the next read, the high comfort temperature, and the
                // RTC and log flag words.
                int valore;
                // docLen is the register length of the last label looked up. Text fields and the
                // message table are sized from it.
                int docLen = 0;
                // index carries the start register of the next read. Each label lookup overwrites
                // it. The message, label-table and contact reads then add offsets to it after the
                // lookup, so its value is only meaningful right after the lookup that set it.
                int index;

                /*- GENERALI -*/

                /* letture dati e ora */
                index = this.registri.getRegFromLabel("data_ora");
                // this.registri is the label map, while the bare registri is the local reply
                // buffer declared above; the this. prefix is what keeps the two apart. Date and
                // time take four registers, and all four are passed together to readModData.
                registri = mRtu.Read_Holding_Registers(index, 4);
                if (registri.Length == 0)
                {
                    // rcvModbusError receives null here because there is no exception to pass;
                    // only the catch at the end passes a real exception object. Every failed read
                    // in this method uses the same null call before returning false.
                    rcvModbusError(null);
                    return false;
                }
                // readModData is handed the whole four-register reply and decodes the date and
                // time from it.
                readModData(registri);
                // The progress bar is set at fixed points in the sequence, not in proportion to
                // the number of reads done.
                bar.Value = 5;


                // On a Zgprs unit the two output pulse times are not read and are shown as 0.
                if (isZgprs)
                {
                    // On a Zgprs unit neither pulse-time register is requested and setTempoComando
                    // is not called; only the two controls are cleared.
                    numericUpDownDigIn1TempoComandoAl.Value = 0;
                    numericUpDownDigIn2TempoComandoAl.Value = 0;
                }
                else
                {
                    /* tempo comando uscite digitali A V3.3*/
                    index = this.registri.getRegFromLabel("DO1_pulsetime");
                    // Only the address is looked up for DO1_pulsetime, and exactly one register is
                    // read from it; no length comes from the map for this field.
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    // The raw register value goes into the control unscaled, and setTempoComando
                    // receives the same value for output 1.
                    numericUpDownDigIn1TempoComandoAl.Value = (decimal)registri[0];
                    // setTempoComando is passed the control's Value after the assignment, so it
                    // receives the decimal the control now holds, tagged with output number 1.
                    setTempoComando(numericUpDownDigIn1TempoComandoAl.Value, 1);

                    // Output 2 is read the same way from DO2_pulsetime, after output 1 has already
                    // been applied. A failure here returns false with output 1's control and
                    // setTempoComando call already done.
                    index = this.registri.getRegFromLabel("DO2_pulsetime");
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }

                    // The second pulse time fills numericUpDownDigIn1TempoComando2Al, and
                    // setTempoComando receives it for output 2.
                    numericUpDownDigIn1TempoComando2Al.Value = (decimal)registri[0];
                    // The second argument, 2, tells setTempoComando which output the value belongs
                    // to.
                    setTempoComando(numericUpDownDigIn1TempoComando2Al.Value, 2);
                    /* fine tempo comando uscite digitali A*/
                }

                /*- SIM -*/

                /* letture flag sim */
                index = this.registri.getRegFromLabel("simFlags");
                // The SIM flag word is a single register. readModGSMFlags gets the whole
                // one-element reply and decodes the flags from it.
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // readModGSMFlags is reached only after the length check, so it does not see an
                // empty buffer.
                readModGSMFlags(registri);

                /* lettura PIN SIM */
                this.registri.getReg_LenFromLabel("textPinCodeSIM", ref index, ref docLen);
                // From here on getReg_LenFromLabel is used. It returns both the address and the
                // register length by ref, so the PIN field is read for docLen registers and its
                // size comes from the map entry, not from this code.
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // registroToStringa is given the same docLen that sized the read, so the
                // conversion spans exactly the registers received.
                textPinCodeSIM.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* lettura fuso orario */
                index = this.registri.getRegFromLabel("comboOperatoreSIM");
                // The register under the label comboOperatoreSIM is read as one value. Only
                // registri[0] is passed on, so readModTimezone sees a plain int rather than the
                // buffer.
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // readModTimezone is called only after the length check, so registri[0] exists at
                // this point.
                readModTimezone(registri[0]);

                /* lettura centro servizi */
                this.registri.getReg_LenFromLabel("txtCentroServiziSIM", ref index, ref docLen);
                // The service-centre lookup overwrites docLen, so the length used for the PIN does
                // not carry over; each text field is read and converted with its own mapped
                // length.
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                txtCentroServiziSIM.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* lettura richiesta credito */
                this.registri.getReg_LenFromLabel("txtCreditoNumSIM", ref index, ref docLen);
                // The credit-request number follows the same lookup, read and convert pattern,
                // with its own label and length.
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                txtCreditoNumSIM.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* lettura credito residuo */
                this.registri.getReg_LenFromLabel("txtCreditSmsSIM", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                txtCreditSmsSIM.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* lettura APN GPRS */
                this.registri.getReg_LenFromLabel("txtApnGprsSIM", ref index, ref docLen);
                // The three APN fields, name, user and password, are separate requests, each from
                // its own label. A failure on any one of them stops the read with the earlier
                // fields already filled.
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                txtApnGprsSIM.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* lettura utente APN GPRS */
                this.registri.getReg_LenFromLabel("txtApnGprsUserSIM", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                txtApnGprsUserSIM.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* lettura password APN GPRS */
                this.registri.getReg_LenFromLabel("txtApnGprsPasswordSIM", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                txtApnGprsPasswordSIM.Text = EasyUtil.registroToStringa(docLen, ref registri);

                // The bar moves to 10 once the date, the pulse times and all SIM fields have been
                // read.
                bar.Value = 10;

                /*- SMTP -*/
                /* letture flag smtp */
                this.registri.getReg_LenFromLabel("smtpFlags", ref index, ref docLen);
                // Only one register is requested for the SMTP flags, even though the lookup also
                // returns docLen; the length from the map is not used for this read.
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // Bit 15 of the SMTP flag word selects "enabled" (index 1) in the e-mail support
                // combo. Every other bit is ignored here.
                if ((registri[0] & 0x8000) == 0x8000)
                {
                    // For example, a flag word of 0x8001 has bit 15 set and selects index 1, while
                    // 0x7FFF selects index 0.
                    ComboBoxEnableSupportoEmail.SelectedIndex = 1;
                }
                else
                {
                    ComboBoxEnableSupportoEmail.SelectedIndex = 0;
                }

                /* email address */
                this.registri.getReg_LenFromLabel("TextBoxMailAddress", ref index, ref docLen);
                // The e-mail account fields follow in this order: address, SMTP server, port, user
                // and password, then POP server, port, user and password. Text fields use the
                // mapped length and ports use one register.
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                TextBoxMailAddress.Text = EasyUtil.registroToStringa(docLen, ref registri);
                /* fine email address */

                /* SMTP server */
                this.registri.getReg_LenFromLabel("TextBoxSMTPserver", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                TextBoxSMTPserver.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* SMTP porta */
                this.registri.getReg_LenFromLabel("numericUpDownSMTPporta", ref index, ref docLen);
                // Port numbers are single registers and are shown without scaling, for example 25
                // stays 25.
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // If a register value lies outside this control's range, the assignment throws.
                // The catch at the end then stops the whole read, so later sections are not
                // loaded.
                numericUpDownSMTPporta.Value = (decimal)registri[0];

                /* SMTP user */
                this.registri.getReg_LenFromLabel("TextBoxSMTPuser", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                TextBoxSMTPuser.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* SMTP password */
                this.registri.getReg_LenFromLabel("TextBoxSMTPpassword", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                TextBoxSMTPpassword.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* POP server */
                this.registri.getReg_LenFromLabel("TextBoxPOPserver", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                TextBoxPOPserver.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* POP porta */
                this.registri.getReg_LenFromLabel("numericUpDownPOPporta", ref index, ref docLen);
                // The POP port is read as one register like the SMTP port, and the mapped length
                // from the lookup is not used for this read.
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // A raw 110 shows as 110; ports get no scaling.
                numericUpDownPOPporta.Value = (decimal)registri[0];

                /* POP user */
                this.registri.getReg_LenFromLabel("TextBoxPOPuser", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                TextBoxPOPuser.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* POP password */
                this.registri.getReg_LenFromLabel("TextBoxPOPpassword", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                TextBoxPOPpassword.Text = EasyUtil.registroToStringa(docLen, ref registri);
                // The bar reaches 20 after the full SMTP and POP block.
                bar.Value = 20;

                /*- FTP -*/
                /* letture flag ftp */
                this.registri.getReg_LenFromLabel("comboBoxFtpAbilita", ref index, ref docLen);
                // The FTP flags are read over the label's full length, and readModFTPFlags
                // receives every register of it.
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // readModFTPFlags is called only after the length check, with every register of
                // the reply.
                readModFTPFlags(registri);

                /* prefisso file */
                this.registri.getReg_LenFromLabel("textBoxPrefissoFile", ref index, ref docLen);
                // The FTP text fields are the file prefix, the folder, the server, the user and
                // the password. Each reads its own mapped length, and the port between them is a
                // single register.
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxPrefissoFile.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* cartella FTP */
                this.registri.getReg_LenFromLabel("textBoxCartellaFTP", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxCartellaFTP.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* FTP server */
                this.registri.getReg_LenFromLabel("textBoxFTPaddress", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxFTPaddress.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* FTP porta */
                this.registri.getReg_LenFromLabel("numericUpDownFTPporta", ref index, ref docLen);
                // The FTP port uses the same one-register read and direct assignment as the SMTP
                // and POP ports.
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownFTPporta.Value = (decimal)registri[0];

                /* FTP user */
                this.registri.getReg_LenFromLabel("textBoxFTPuser", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxFTPuser.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* FTP password */
                this.registri.getReg_LenFromLabel("textBoxFTPpassword", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxFTPpassword.Text = EasyUtil.registroToStringa(docLen, ref registri);
                // The bar is at 30 once the FTP settings are in.
                bar.Value = 30;

                /*- CONTATTI TELEFONICI E MAIL -*/
                /* contatti telefonici */
                conf.phoneNum.Clear();
                conf.mailAdd.Clear();
                // For the phone list only the start address from this lookup is used. The record
                // size is fixed at 2 + 10 registers.
                this.registri.getReg_LenFromLabel("PhoneContact", ref index, ref docLen);
                // fine ends the loop. It becomes true only when a two-register group read comes
                // back as zero.
                bool fine = false;
                DataTypes.Contact contatto;

                /* ciclo di lettura finchè non trovo il terminatore 0x00000000*/
                while (!fine)
                {
                    // A new Contact is created on every pass, so the entries added to
                    // conf.phoneNum are separate objects even though one variable is reused.
                    contatto = new DataTypes.Contact();
                    // Only the two group registers are requested first, so the terminator can be
                    // found without reading the ten text registers that follow a real record.
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }

                    // A zero group means the end of the list, so a contact whose group mask is 0
                    // cannot be stored; it would cut the list short.
                    if (EasyUtil.registroToInt32(ref registri) == 0)
                    {
                        fine = true;
                    }
                    else
                    {
                        // The group is stored through registroToUInt32 from offset 0, while the
                        // terminator test uses registroToInt32. Both agree on zero, and any
                        // nonzero pair is kept as an unsigned mask.
                        contatto.group = EasyUtil.registroToUInt32(ref registri, 0);
                        // The index moves past the group pair before the text read and past the
                        // text afterwards, so after a full record it has advanced by 12.
                        index += 2;
                        // With the list starting at address A, the first text is read at A+2 for
                        // ten registers. If three contacts are stored, the groups are read at A,
                        // A+12 and A+24, and the terminator at A+36.
                        registri = mRtu.Read_Holding_Registers(index, 10);
                        if (registri.Length == 0)
                        {
                            rcvModbusError(null);
                            return false;
                        }
                        // The text is converted with the fixed length 10, matching the read, not
                        // with the docLen returned by the PhoneContact lookup.
                        contatto.contatto = EasyUtil.registroToStringa(10, ref registri);
                        index += 10;
                        // The contact is added only after both of its reads succeed, so a failed
                        // read does not leave a half-filled record in the list.
                        conf.phoneNum.Add(contatto);
                    }
                }

                /* contatti mail */
                fine = false;
                // The mail list uses the same layout, but with 24 text registers, so each record
                // takes 26 registers.
                this.registri.getReg_LenFromLabel("MailContact", ref index, ref docLen);
                // contattoMail gets a new object on each pass, as in the phone loop, so each mail
                // entry is a separate Contact.
                DataTypes.Contact contattoMail;

                /* ciclo di lettura finchè non trovo il terminatore 0x00000000*/
                while (!fine)
                {
                    contattoMail = new DataTypes.Contact();
                    // If the mail list starts at address B, the groups are read at B, B+26, B+52
                    // and so on until a zero pair appears.
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }

                    // The same signed zero test as in the phone loop marks the end of the mail
                    // list.
                    if (EasyUtil.registroToInt32(ref registri) == 0)
                    {
                        fine = true;
                    }
                    else
                    {
                        contattoMail.group = EasyUtil.registroToUInt32(ref registri, 0);
                        index += 2;
                        // The address text is 24 registers, read in one request right after the
                        // group pair.
                        registri = mRtu.Read_Holding_Registers(index, 24);
                        if (registri.Length == 0)
                        {
                            rcvModbusError(null);
                            return false;
                        }
                        contattoMail.contatto = EasyUtil.registroToStringa(24, ref registri);
                        // After a full mail record the index has advanced by 26 in total: 2 for
                        // the group and 24 for the address.
                        index += 24;
                        // Mail entries are added to conf.mailAdd only after both the group read
                        // and the address read succeed.
                        conf.mailAdd.Add(contattoMail);
                    }
                }
                /*-- FINE CONTATTI TELEFONICI E MAIL --*/

                bar.Value = 40;

                /*- INGRESSI ANALOGICI E TASTIERA -*/
                if (isZgprs)
                {
                    /* letture flag dei due ingressi digitali */
                    this.registri.getReg_LenFromLabel("io_din_flags", ref index, ref docLen);
                    // io_din_flags is read only on Zgprs units, where it sets the digital input
                    // type. Other units fix the type below without sending a request.
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    // Bit 0 of io_din_flags gives the combo index directly, 0 or 1.
                    comboBoxTipoDigIn.SelectedIndex = registri[0] & 0x0001;
                }
                else
                {
                    // On other units index 1 is set directly, which also makes attivo true further
                    // down.
                    comboBoxTipoDigIn.SelectedIndex = 1;
                }

                /* lettura flags soglia di pesatura carico in alto*/
                this.registri.getReg_LenFromLabel("pesatura_dec_1", ref index, ref docLen);
                // First weighing threshold: its flag register is passed by ref to
                // readModPESIFlags, together with comboBoxPesatura_abil_1.
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // Each of the four weighing thresholds is a 1-register flag word followed by a
                // 2-register 32-bit value.
                readModPESIFlags(ref comboBoxPesatura_abil_1, ref registri);
                /*soglia */
                this.registri.getReg_LenFromLabel("pesatura_val_1", ref index, ref docLen);
                // The threshold value takes two registers under pesatura_val_1 and is combined
                // into one 32-bit number.
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // registroToInt32 gives a signed int, and integer division truncates toward zero.
                // So a negative raw value such as -25000 becomes -2, not -3.
                valore = EasyUtil.registroToInt32(ref registri);
                // The 32-bit value is divided by 10000 in integer arithmetic before the cast, so
                // the fraction is dropped. For example, a raw 123456 shows as 12.
                numericUpDownPesoVal_1.Value = (decimal)(valore / 10000);

                /* lettura flags soglia di pesatura carico medio-alto*/
                this.registri.getReg_LenFromLabel("pesatura_dec_2", ref index, ref docLen);
                // The second, third and fourth thresholds repeat the same flag-then-value pair
                // with their own labels and controls. Each value is again divided by 10000 with
                // the fraction dropped.
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readModPESIFlags(ref comboBoxPesatura_abil_2, ref registri);
                /*soglia */
                this.registri.getReg_LenFromLabel("pesatura_val_2", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                valore = EasyUtil.registroToInt32(ref registri);
                // For example, a raw 50000 shows as 5, and a raw 59999 also shows as 5.
                numericUpDownPesoVal_2.Value = (decimal)(valore / 10000);

                /* lettura flags soglia di pesatura carico medio-basso*/
                this.registri.getReg_LenFromLabel("pesatura_dec_3", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readModPESIFlags(ref comboBoxPesatura_abil_3, ref registri);
                /*soglia */
                this.registri.getReg_LenFromLabel("pesatura_val_3", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                valore = EasyUtil.registroToInt32(ref registri);
                numericUpDownPesoVal_3.Value = (decimal)(valore / 10000);

                /* lettura flags soglia di pesatura carico in basso*/
                this.registri.getReg_LenFromLabel("pesatura_dec_4", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readModPESIFlags(ref comboBoxPesatura_abil_4, ref registri);
                /*soglia */
                this.registri.getReg_LenFromLabel("pesatura_val_4", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                valore = EasyUtil.registroToInt32(ref registri);
                numericUpDownPesoVal_4.Value = (decimal)(valore / 10000);

                // The bar reaches 50 after the weighing thresholds.
                bar.Value = 50;

                // attivo follows the input type set above. It is passed to every action-code
                // lookup below, so the type must be settled before those run.
                bool attivo = false;
                // attivo comes from the combo, not from a register. On non-Zgprs units it is true
                // because of the fixed index set above; on Zgprs units it follows bit 0 of
                // io_din_flags.
                if (comboBoxTipoDigIn.SelectedIndex == 1)
                {
                    attivo = true;
                }

                /* Ackquittazione chiamata*/
                uint tmpC;
                // The call-answer settings are read only on units that are not Zgprs. On Zgprs
                // units these controls keep whatever they held before this method ran.
                if (!isZgprs)
                {
                    // The call-answer action is one 32-bit code. All three command combos are
                    // matched against the same code, each against its own action table.
                    this.registri.getReg_LenFromLabel("ring_action", ref index, ref docLen);
                    // ring_action is two registers that form one 32-bit action code.
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }

                    // tmpC holds the code as unsigned, the form that findActionCode receives.
                    tmpC = EasyUtil.registroToUInt32(ref registri, 0);

                    // findActionCode gets the combo by ref, the code, attivo and an action table
                    // by ref. The first combo is matched against conf.azioniOut1.
                    conf.findActionCode(ref comboBoxRingCommand1, tmpC, attivo, ref conf.azioniOut1);
                    conf.findActionCode(ref comboBoxRingCommand2, tmpC, attivo, ref conf.azioniOut2);
                    // The third combo uses conf.azioniMisc, so the one code is looked up
                    // separately in each of the three tables.
                    conf.findActionCode(ref comboBoxRingCommand3, tmpC, attivo, ref conf.azioniMisc);

                    // Calling is shown as disabled only when none of the three combos found a
                    // matching action (all at index 0). The single & is the non-short-circuit
                    // operator, so all three comparisons are always evaluated.
                    if (
                    comboBoxRingCommand1.SelectedIndex == 0 &
                    comboBoxRingCommand2.SelectedIndex == 0 &
                    comboBoxRingCommand3.SelectedIndex == 0)
                    {
                        // Index 0 shows calling as disabled. It is chosen only when all three
                        // combos sit at index 0.
                        comboBoxEnableRing.SelectedIndex = 0;
                    }
                    else
                    {
                        // If at least one combo found an action, for example only
                        // comboBoxRingCommand3, calling is shown as enabled.
                        comboBoxEnableRing.SelectedIndex = 1;
                    }

                    // ring_durata is a single register read after the action code; its docLen is
                    // not used for the read.
                    this.registri.getReg_LenFromLabel("ring_durata", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }

                    // The acknowledge duration is shown as read, with no scaling.
                    numericUpDownDurataAck.Value = (decimal)registri[0];
                }

                /* comandi veloci */
                if (!isZgprs) //se GPRS oggetto disabilitato via dalla pagina non serve nè legggerlo nè scriverlo
                {
                    this.registri.getReg_LenFromLabel("comandi_fast", ref index, ref docLen);
                    // The fast commands take a fixed block of 32 registers, and readComandiVeloci
                    // decodes them according to the input type.
                    registri = mRtu.Read_Holding_Registers(index, 32);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    // readComandiVeloci gets the buffer by ref together with attivo, which already
                    // reflects the input type chosen above.
                    readComandiVeloci(ref registri, attivo);
                }

                /* ingresso analogico n.1*/
                this.registri.getReg_LenFromLabel("AI1_flags", ref index, ref docLen);
                // The flag word of analog input 1 packs four settings: bit 0 the input type, bit 1
                // moving average, bits 8 and 9 the decimals, and bit 15 scaling. For example,
                // 0x8203 gives type 1, averaging on, 2 decimals and scaling enabled.
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // selezione tipo ingresso //
                ComboBoxInAn1Tipo.SelectedIndex = registri[0] & 0x0001;
                // abilitazione media mobile //
                if ((registri[0] & 0x0002) == 0x0002)
                {
                    checkBoxInAn1MediaMobile.Checked = true;
                }
                else
                {
                    checkBoxInAn1MediaMobile.Checked = false;
                }
                //abilitazione scalatura 
                if ((registri[0] & 0x8000) == 0x8000)
                {
                    comboBoxAbilitaScalaturaAnIn1.SelectedIndex = 1;
                }
                else
                {
                    comboBoxAbilitaScalaturaAnIn1.SelectedIndex = 0;
                }

                // numero decimali fondo scala //
                NumericUpDownInAn1FondoScalaTecnico1Decimali.Value = (registri[0] & 0x300) >> 8;
                // potenza must be computed before any scaled value below, because every
                // engineering value and threshold of this channel is divided by it.
                int potenza = EasyUtil.power(10, NumericUpDownInAn1FondoScalaTecnico1Decimali.Value);

                this.registri.getReg_LenFromLabel("anin1delay", ref index, ref docLen);
                // anin1delay is one register. A raw 35 shows as 3.5, because dividing by a decimal
                // keeps the tenths, unlike the integer divisions used for the digital filters
                // later.
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // valore ritardo //
                numericUpDownAnIn1DelayAlarm.Value = registri[0] / (decimal)10;

                this.registri.getReg_LenFromLabel("anin1startscala", ref index, ref docLen);
                // The four scale registers are physical start, engineering start, physical end and
                // engineering end. Each is cast to short, so a raw 65535 becomes -1. Physical ends
                // are in thousandths, so a raw 20000 shows as 20. Engineering ends use potenza, so
                // with 2 decimals a raw 1500 shows as 15.00.
                registri = mRtu.Read_Holding_Registers(index, 4);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // fondo scala 1 fisico //
                NumericUpDownInAn1FondoScala1.Value = (short)registri[0] / (decimal)1000;
                // fondo scala 1 //
                NumericUpDownInAn1FondoScalaTecnico1.Value = (short)registri[1] / (decimal)potenza;
                // fondo scala 2 fisico //
                NumericUpDownInAn1FondoScala2.Value = (short)registri[2] / (decimal)1000;
                //fondo scala 2 //
                NumericUpDownInAn1FondoScalaTecnico2.Value = (short)registri[3] / (decimal)potenza;

                /* soglie canale analogico 1*/
                this.registri.getReg_LenFromLabel("anin1soglie", ref index, ref docLen);
                // The six threshold registers are read in one request and scaled the same way as
                // the engineering ends.
                registri = mRtu.Read_Holding_Registers(index, 6);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The six thresholds share the channel's decimals, in the order Max, Min, Max
                // hysteresis, High, Low, High hysteresis.
                NumericUpDownInAn1SogliaAlMax.Value = (short)registri[0] / (decimal)potenza;
                // For example, with one decimal potenza is 10, and a raw 0xFF38 becomes -200 as a
                // short and shows as -20.0.
                NumericUpDownInAn1SogliaAlMin.Value = (short)registri[1] / (decimal)potenza;
                NumericUpDownInAn1IsteresiAlMax.Value = (short)registri[2] / (decimal)potenza;
                NumericUpDownInAn1SogliaAlHigh.Value = (short)registri[3] / (decimal)potenza;
                NumericUpDownInAn1SogliaAlLow.Value = (short)registri[4] / (decimal)potenza;
                NumericUpDownInAn1IsteresiAlHigh.Value = (short)registri[5] / (decimal)potenza;

                /* evento allarme An1High*/
                if (isZgprs)
                {
                    // On Zgprs units the High event flags are one register, and only registri[0]
                    // is passed by value to the OLD decoder.
                    this.registri.getReg_LenFromLabel("flag_AnIn1AlHigh", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeOLD(ref ComboBoxInAn1EnableAlHigh, ref CheckBoxInAn1InvioSmsAlHigh, ref CheckBoxInAn1InvioMailAlHigh,
                        ref CheckBoxComandoInAn1AlHigh, registri[0]);
                }
                else
                {
                    // Other units hold the flags in two registers, which are passed by ref to the
                    // NEW decoder.
                    this.registri.getReg_LenFromLabel("flag_AnIn1AlHigh", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeNEW(ref ComboBoxInAn1EnableAlHigh, ref CheckBoxInAn1InvioSmsAlHigh, ref CheckBoxInAn1InvioMailAlHigh,
                        ref CheckBoxComandoInAn1AlHigh, ref registri);

                    // The operator block must be decoded after the NEW flags, because
                    // readOperatoreEvento works on the same enable combo and check boxes and sets
                    // the three command combos.
                    this.registri.getReg_LenFromLabel("operatore_1_AnIn1AlHigh", ref index, ref docLen);
                    // The operator block length comes from the map, since its docLen sizes the
                    // read.
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readOperatoreEvento(
                            ref ComboBoxInAn1EnableAlHigh,
                            ref CheckBoxInAn1InvioSmsAlHigh,
                            ref CheckBoxInAn1InvioMailAlHigh,
                            ref CheckBoxComandoInAn1AlHigh,
                            ref ComboBoxInAn1ComandoAlHigh,
                            ref ComboBoxInAn1Comando2AlHigh,
                            ref ComboBoxInAn1Comando3AlHigh,
                            ref registri
                            );
                }

                /* riarmo rimando SMS */
                this.registri.getReg_LenFromLabel("riarmo_AnIn1AlHigh", ref index, ref docLen);
                // The re-arm value of the High alarm is a single register.
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The SMS re-arm value is shown as read, with no scaling.
                NumericUpDownInAn1RiarmoAlHigh.Value = registri[0];

                /* email testo AnIn1HIGH */
                this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                // Message texts share one table under the label messaggi. The lookup gives its
                // base and the slot length in docLen, and slot n starts at base + n * docLen. For
                // example, with docLen 40 and slot index 5, the read starts 200 registers past the
                // base.
                index += (MSG_AnIn1High * docLen);
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The slot is converted with the message slot length that the messaggi lookup has
                // just put in docLen.
                TextBoxInAn1TestoAlHigh.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* gruppo AnIn1HIGH */
                this.registri.getReg_LenFromLabel("group_AnIn1AlHigh", ref index, ref docLen);
                // group_AnIn1AlHigh is two registers that form one 32-bit recipient mask.
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The recipient group is a 32-bit mask. It is kept in conf rather than in a
                // control.
                conf.AnIn1High = EasyUtil.registroToUInt32(ref registri, 0);

                // The return-to-normal text and flag are read only on non-Zgprs units; on Zgprs
                // units those controls are not touched here.
                if (!isZgprs)
                {
                    /* email Rientro AnIn1High */
                    this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                    // The return-to-normal text is the slot right after the alarm text, at base +
                    // (MSG_AnIn1High + 1) * docLen.
                    index += (MSG_AnIn1High + 1) * docLen;
                    // Using the same example as the alarm text, docLen 40 and slot index 5, this
                    // read starts at base + 240.
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    textBoxRientroInAn1High.Text = EasyUtil.registroToStringa(docLen, ref registri);

                    /* flag operatore_2 evento allarme An1High*/
                    this.registri.getReg_LenFromLabel("operatore_2_AnIn1High", ref index, ref docLen);
                    // operatore_2_AnIn1High is read at its mapped length, but only its first
                    // register is tested below.
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    // Bit 7 of the first operator_2 register turns on the return-to-normal
                    // message.
                    if ((registri[0] & 0x80) == 0x80)
                    {
                        // For example, 0x0080 or 0x00FF in that register checks the box, while
                        // 0x007F leaves it clear.
                        checkBoxRientroInAn1High.Checked = true;
                    }
                    else
                    {
                        checkBoxRientroInAn1High.Checked = false;
                    }
                }

                /* evento allarme An1Low*/
                if (isZgprs)
                {
                    // The Low alarm of input 1 repeats the High sequence: event flags, operator
                    // block, re-arm, text slot MSG_AnIn1Low, group mask into conf.AnIn1Low, then
                    // the return text and its bit 7 flag.
                    this.registri.getReg_LenFromLabel("flag_AnIn1AlLow", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeOLD(ref ComboBoxInAn1EnableAlLow, ref CheckBoxInAn1InvioSmsAlLow, ref CheckBoxInAn1InvioMailAlLow,
                        ref CheckBoxComandoInAn1AlLow, registri[0]);
                }
                else
                {
                    this.registri.getReg_LenFromLabel("flag_AnIn1AlLow", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeNEW(ref ComboBoxInAn1EnableAlLow, ref CheckBoxInAn1InvioSmsAlLow, ref CheckBoxInAn1InvioMailAlLow,
                        ref CheckBoxComandoInAn1AlLow, ref registri);

                    this.registri.getReg_LenFromLabel("operatore_1_AnIn1AlLow", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readOperatoreEvento(
                            ref ComboBoxInAn1EnableAlLow,
                            ref CheckBoxInAn1InvioSmsAlLow,
                            ref CheckBoxInAn1InvioMailAlLow,
                            ref CheckBoxComandoInAn1AlLow,
                            ref ComboBoxInAn1ComandoAlLow,
                            ref ComboBoxInAn1Comando2AlLow,
                            ref ComboBoxInAn1Comando3AlLow,
                            ref registri
                            );
                }

                /* riarmo rimando SMS */
                this.registri.getReg_LenFromLabel("riarmo_AnIn1AlLow", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                NumericUpDownInAn1RiarmoAlLow.Value = registri[0];

                /* email testo AnIn1Low */
                this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                // The Low text sits in its own slot, MSG_AnIn1Low, of the same messaggi table; the
                // base is looked up again before the offset is added.
                index += (MSG_AnIn1Low * docLen);
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                TextBoxInAn1TestoAlLow.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* gruppo AnIn1Low */
                this.registri.getReg_LenFromLabel("group_AnIn1AlLow", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.AnIn1Low receives the recipient mask; this method sets no control from it.
                conf.AnIn1Low = EasyUtil.registroToUInt32(ref registri, 0);

                if (!isZgprs)
                {
                    /* email Rientro AnIn1Low */
                    this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                    // The return text for Low is the slot after the Low alarm text, MSG_AnIn1Low +
                    // 1.
                    index += (MSG_AnIn1Low + 1) * docLen;
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    textBoxRientroInAn1Low.Text = EasyUtil.registroToStringa(docLen, ref registri);

                    /* flag operatore_2 evento allarme An1Low*/
                    this.registri.getReg_LenFromLabel("operatore_2_AnIn1Low", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    if ((registri[0] & 0x80) == 0x80)
                    {
                        checkBoxRientroInAn1Low.Checked = true;
                    }
                    else
                    {
                        checkBoxRientroInAn1Low.Checked = false;
                    }
                }

                /* evento allarme An1Max*/
                if (isZgprs)
                {
                    // The Max alarm of input 1 uses the same OLD or NEW branching, with its own
                    // controls and the labels flag_AnIn1AlMax and operatore_1_AnIn1AlMax.
                    this.registri.getReg_LenFromLabel("flag_AnIn1AlMax", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeOLD(ref ComboBoxInAn1EnableAlMax, ref CheckBoxInAn1InvioSmsAlMax, ref CheckBoxInAn1InvioMailAlMax,
                        ref CheckBoxComandoInAn1AlMax, registri[0]);
                }
                else
                {
                    this.registri.getReg_LenFromLabel("flag_AnIn1AlMax", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeNEW(ref ComboBoxInAn1EnableAlMax, ref CheckBoxInAn1InvioSmsAlMax, ref CheckBoxInAn1InvioMailAlMax,
                        ref CheckBoxComandoInAn1AlMax, ref registri);

                    this.registri.getReg_LenFromLabel("operatore_1_AnIn1AlMax", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readOperatoreEvento(
                            ref ComboBoxInAn1EnableAlMax,
                            ref CheckBoxInAn1InvioSmsAlMax,
                            ref CheckBoxInAn1InvioMailAlMax,
                            ref CheckBoxComandoInAn1AlMax,
                            ref ComboBoxInAn1ComandoAlMax,
                            ref ComboBoxInAn1Comando2AlMax,
                            ref ComboBoxInAn1Comando3AlMax,
                            ref registri
                            );
                }

                /* riarmo rimando SMS */
                this.registri.getReg_LenFromLabel("riarmo_AnIn1AlMax", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                NumericUpDownInAn1RiarmoAlMax.Value = registri[0];

                /* email testo AnIn1Max */
                this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                // MSG_AnIn1Max selects the Max text slot.
                index += (MSG_AnIn1Max * docLen);
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                TextBoxInAn1TestoAlMax.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* gruppo AnIn1Max */
                this.registri.getReg_LenFromLabel("group_AnIn1AlMax", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.AnIn1Max keeps the Max recipient mask.
                conf.AnIn1Max = EasyUtil.registroToUInt32(ref registri, 0);

                if (!isZgprs)
                {
                    /* email Rientro AnIn1Max */
                    this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                    // The return-to-normal text for Max is the next slot, MSG_AnIn1Max + 1.
                    index += (MSG_AnIn1Max + 1) * docLen;
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    textBoxRientroInAn1Max.Text = EasyUtil.registroToStringa(docLen, ref registri);

                    /* flag operatore_2 evento allarme An1Max*/
                    this.registri.getReg_LenFromLabel("operatore_2_AnIn1Max", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    if ((registri[0] & 0x80) == 0x80)
                    {
                        checkBoxRientroInAn1Max.Checked = true;
                    }
                    else
                    {
                        checkBoxRientroInAn1Max.Checked = false;
                    }
                }

                /* evento allarme An1Min*/
                if (isZgprs)
                {
                    // The Min alarm completes input 1's four events, which are read in the order
                    // High, Low, Max, Min.
                    this.registri.getReg_LenFromLabel("flag_AnIn1AlMin", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeOLD(ref ComboBoxInAn1EnableAlMin, ref CheckBoxInAn1InvioSmsAlMin, ref CheckBoxInAn1InvioMailAlMin,
                        ref CheckBoxComandoInAn1AlMin, registri[0]);
                }
                else
                {
                    this.registri.getReg_LenFromLabel("flag_AnIn1AlMin", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeNEW(ref ComboBoxInAn1EnableAlMin, ref CheckBoxInAn1InvioSmsAlMin, ref CheckBoxInAn1InvioMailAlMin,
                        ref CheckBoxComandoInAn1AlMin, ref registri);

                    this.registri.getReg_LenFromLabel("operatore_1_AnIn1AlMin", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readOperatoreEvento(
                            ref ComboBoxInAn1EnableAlMin,
                            ref CheckBoxInAn1InvioSmsAlMin,
                            ref CheckBoxInAn1InvioMailAlMin,
                            ref CheckBoxComandoInAn1AlMin,
                            ref ComboBoxInAn1ComandoAlMin,
                            ref ComboBoxInAn1Comando2AlMin,
                            ref ComboBoxInAn1Comando3AlMin,
                            ref registri
                            );
                }

                /* riarmo rimando SMS */
                this.registri.getReg_LenFromLabel("riarmo_AnIn1AlMin", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                NumericUpDownInAn1RiarmoAlMin.Value = registri[0];

                /* email testo AnIn1Min */
                this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                // MSG_AnIn1Min selects the Min text slot.
                index += (MSG_AnIn1Min * docLen);
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                TextBoxInAn1TestoAlMin.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* gruppo AnIn1Min */
                this.registri.getReg_LenFromLabel("group_AnIn1AlMin", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.AnIn1Min keeps the Min recipient mask.
                conf.AnIn1Min = EasyUtil.registroToUInt32(ref registri, 0);

                if (!isZgprs)
                {
                    /* email Rientro AnIn1Min */
                    this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                    // The return-to-normal text for Min is slot MSG_AnIn1Min + 1.
                    index += (MSG_AnIn1Min + 1) * docLen;
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    textBoxRientroInAn1Min.Text = EasyUtil.registroToStringa(docLen, ref registri);

                    /* flag operatore_2 evento allarme An1Min*/
                    this.registri.getReg_LenFromLabel("operatore_2_AnIn1Min", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    if ((registri[0] & 0x80) == 0x80)
                    {
                        checkBoxRientroInAn1Min.Checked = true;
                    }
                    else
                    {
                        checkBoxRientroInAn1Min.Checked = false;
                    }
                }

                // The bar reaches 55 after all four events of analog input 1.
                bar.Value = 55;

                /* ingresso analogico n.2*/
                this.registri.getReg_LenFromLabel("AI2_flags", ref index, ref docLen);
                // Analog input 2 repeats the channel 1 layout with the labels AI2_flags,
                // anin2delay, anin2startscala and anin2soglie, and the same bit positions in its
                // flag word.
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // selezione tipo ingresso //
                ComboBoxInAn2Tipo.SelectedIndex = registri[0] & 0x0001;
                // abilitazione media mobile //
                if ((registri[0] & 0x0002) == 0x0002)
                {
                    checkBoxInAn2MediaMobile.Checked = true;
                }
                else
                {
                    checkBoxInAn2MediaMobile.Checked = false;
                }

                //abilitazione scalatura 
                if ((registri[0] & 0x8000) == 0x8000)
                {
                    comboBoxAbilitaScalaturaAnIn2.SelectedIndex = 1;
                }
                else
                {
                    comboBoxAbilitaScalaturaAnIn2.SelectedIndex = 0;
                }

                // numero decimali fondo scala //
                NumericUpDownInAn2FondoScalaTecnico1Decimali.Value = (registri[0] & 0x300) >> 8;
                // potenza is recomputed from channel 2's own decimals before any channel 2 value
                // is scaled. Without this step, channel 2 would be divided by channel 1's factor.
                potenza = EasyUtil.power(10, NumericUpDownInAn2FondoScalaTecnico1Decimali.Value);

                this.registri.getReg_LenFromLabel("anin2delay", ref index, ref docLen);
                // The delay is one register divided by a decimal 10; for example, 120 shows as
                // 12.0.
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // valore ritardo //
                numericUpDownAnIn2DelayAlarm.Value = registri[0] / (decimal)10;

                this.registri.getReg_LenFromLabel("anin2startscala", ref index, ref docLen);
                // Channel 2 uses the same four scale registers as channel 1, each cast to short,
                // with the physical ends in thousandths.
                registri = mRtu.Read_Holding_Registers(index, 4);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // fondo scala 1 fisico //
                NumericUpDownInAn2FondoScala1.Value = (short)registri[0] / (decimal)1000;
                // fondo scala 1 //
                NumericUpDownInAn2FondoScalaTecnico1.Value = (short)registri[1] / (decimal)potenza;
                // fondo scala 2 fisico //
                NumericUpDownInAn2FondoScala2.Value = (short)registri[2] / (decimal)1000;
                //fondo scala 2 //
                NumericUpDownInAn2FondoScalaTecnico2.Value = (short)registri[3] / (decimal)potenza;

                /* soglie canale analogico 2*/
                this.registri.getReg_LenFromLabel("anin2soglie", ref index, ref docLen);
                // The threshold order for channel 2 matches channel 1: Max, Min, Max hysteresis,
                // High, Low, High hysteresis.
                registri = mRtu.Read_Holding_Registers(index, 6);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // With 0 decimals potenza is 1, so a raw 300 shows as 300.
                NumericUpDownInAn2SogliaAlMax.Value = (short)registri[0] / (decimal)potenza;
                NumericUpDownInAn2SogliaAlMin.Value = (short)registri[1] / (decimal)potenza;
                NumericUpDownInAn2IsteresiAlMax.Value = (short)registri[2] / (decimal)potenza;
                NumericUpDownInAn2SogliaAlHigh.Value = (short)registri[3] / (decimal)potenza;
                NumericUpDownInAn2SogliaAlLow.Value = (short)registri[4] / (decimal)potenza;
                NumericUpDownInAn2IsteresiAlHigh.Value = (short)registri[5] / (decimal)potenza;

                /* evento allarme An2High*/
                if (isZgprs)
                {
                    // High alarm of input 2: the OLD decoder on Zgprs units.
                    this.registri.getReg_LenFromLabel("flag_AnIn2AlHigh", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeOLD(ref ComboBoxInAn2EnableAlHigh, ref CheckBoxInAn2InvioSmsAlHigh, ref CheckBoxInAn2InvioMailAlHigh,
                        ref CheckBoxComandoInAn2AlHigh, registri[0]);
                }
                else
                {
                    // On other units the NEW flags come first, then the operator block, for the
                    // High alarm of input 2.
                    this.registri.getReg_LenFromLabel("flag_AnIn2AlHigh", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeNEW(ref ComboBoxInAn2EnableAlHigh, ref CheckBoxInAn2InvioSmsAlHigh, ref CheckBoxInAn2InvioMailAlHigh,
                        ref CheckBoxComandoInAn2AlHigh, ref registri);

                    this.registri.getReg_LenFromLabel("operatore_1_AnIn2AlHigh", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readOperatoreEvento(
                            ref ComboBoxInAn2EnableAlHigh,
                            ref CheckBoxInAn2InvioSmsAlHigh,
                            ref CheckBoxInAn2InvioMailAlHigh,
                            ref CheckBoxComandoInAn2AlHigh,
                            ref ComboBoxInAn2ComandoAlHigh,
                            ref ComboBoxInAn2Comando2AlHigh,
                            ref ComboBoxInAn2Comando3AlHigh,
                            ref registri
                            );
                }

                /* riarmo rimando SMS */
                this.registri.getReg_LenFromLabel("riarmo_AnIn2AlHigh", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                NumericUpDownInAn2RiarmoAlHigh.Value = registri[0];

                /* email testo AnIn2HIGH */
                this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                // MSG_AnIn2High selects input 2's High text slot.
                index += (MSG_AnIn2High * docLen);
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                TextBoxInAn2TestoAlHigh.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* gruppo AnIn2High */
                this.registri.getReg_LenFromLabel("group_AnIn2AlHigh", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.AnIn2High keeps the recipient mask.
                conf.AnIn2High = EasyUtil.registroToUInt32(ref registri, 0);

                if (!isZgprs)
                {
                    /* email Rientro AnIn2High */
                    this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                    // The return text for input 2 High is slot MSG_AnIn2High + 1.
                    index += (MSG_AnIn2High + 1) * docLen;
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    textBoxRientroInAn2High.Text = EasyUtil.registroToStringa(docLen, ref registri);

                    /* flag operatore_2 evento allarme An2High*/
                    this.registri.getReg_LenFromLabel("operatore_2_AnIn2High", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    if ((registri[0] & 0x80) == 0x80)
                    {
                        checkBoxRientroInAn2High.Checked = true;
                    }
                    else
                    {
                        checkBoxRientroInAn2High.Checked = false;
                    }
                }

                /* evento allarme An2Low*/
                if (isZgprs)
                {
                    // The Low alarm of input 2 follows the same steps with the AnIn2 Low labels.
                    this.registri.getReg_LenFromLabel("flag_AnIn2AlLow", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeOLD(ref ComboBoxInAn2EnableAlLow, ref CheckBoxInAn2InvioSmsAlLow, ref CheckBoxInAn2InvioMailAlLow,
                        ref CheckBoxComandoInAn2AlLow, registri[0]);
                }
                else
                {
                    this.registri.getReg_LenFromLabel("flag_AnIn2AlLow", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeNEW(ref ComboBoxInAn2EnableAlLow, ref CheckBoxInAn2InvioSmsAlLow, ref CheckBoxInAn2InvioMailAlLow,
                        ref CheckBoxComandoInAn2AlLow, ref registri);

                    this.registri.getReg_LenFromLabel("operatore_1_AnIn2AlLow", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readOperatoreEvento(
                            ref ComboBoxInAn2EnableAlLow,
                            ref CheckBoxInAn2InvioSmsAlLow,
                            ref CheckBoxInAn2InvioMailAlLow,
                            ref CheckBoxComandoInAn2AlLow,
                            ref ComboBoxInAn2ComandoAlLow,
                            ref ComboBoxInAn2Comando2AlLow,
                            ref ComboBoxInAn2Comando3AlLow,
                            ref registri
                            );
                }

                /* riarmo rimando SMS */
                this.registri.getReg_LenFromLabel("riarmo_AnIn2AlLow", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                NumericUpDownInAn2RiarmoAlLow.Value = registri[0];

                /* email testo AnIn2Low */
                this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                // MSG_AnIn2Low selects the Low text slot.
                index += (MSG_AnIn2Low * docLen);
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                TextBoxInAn2TestoAlLow.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* gruppo AnIn2Low */
                this.registri.getReg_LenFromLabel("group_AnIn2AlLow", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.AnIn2Low keeps the recipient mask.
                conf.AnIn2Low = EasyUtil.registroToUInt32(ref registri, 0);

                if (!isZgprs)
                {
                    /* email Rientro AnIn2Low */
                    this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                    // The return text is slot MSG_AnIn2Low + 1.
                    index += (MSG_AnIn2Low + 1) * docLen;
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    textBoxRientroInAn2Low.Text = EasyUtil.registroToStringa(docLen, ref registri);

                    /* flag operatore_2 evento allarme An2Low*/
                    this.registri.getReg_LenFromLabel("operatore_2_AnIn2Low", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    if ((registri[0] & 0x80) == 0x80)
                    {
                        checkBoxRientroInAn2Low.Checked = true;
                    }
                    else
                    {
                        checkBoxRientroInAn2Low.Checked = false;
                    }
                }

                /* evento allarme An2Max*/
                if (isZgprs)
                {
                    // The Max alarm of input 2 follows the same steps with the AnIn2 Max labels.
                    this.registri.getReg_LenFromLabel("flag_AnIn2AlMax", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeOLD(ref ComboBoxInAn2EnableAlMax, ref CheckBoxInAn2InvioSmsAlMax, ref CheckBoxInAn2InvioMailAlMax,
                        ref CheckBoxComandoInAn2AlMax, registri[0]);
                }
                else
                {
                    this.registri.getReg_LenFromLabel("flag_AnIn2AlMax", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeNEW(ref ComboBoxInAn2EnableAlMax, ref CheckBoxInAn2InvioSmsAlMax, ref CheckBoxInAn2InvioMailAlMax,
                        ref CheckBoxComandoInAn2AlMax, ref registri);

                    this.registri.getReg_LenFromLabel("operatore_1_AnIn2AlMax", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readOperatoreEvento(
                            ref ComboBoxInAn2EnableAlMax,
                            ref CheckBoxInAn2InvioSmsAlMax,
                            ref CheckBoxInAn2InvioMailAlMax,
                            ref CheckBoxComandoInAn2AlMax,
                            ref ComboBoxInAn2ComandoAlMax,
                            ref ComboBoxInAn2Comando2AlMax,
                            ref ComboBoxInAn2Comando3AlMax,
                            ref registri
                            );
                }

                /* riarmo rimando SMS */
                this.registri.getReg_LenFromLabel("riarmo_AnIn2AlMax", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                NumericUpDownInAn2RiarmoAlMax.Value = registri[0];

                /* email testo AnIn2Max */
                this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                // MSG_AnIn2Max selects the Max text slot.
                index += (MSG_AnIn2Max * docLen);
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                TextBoxInAn2TestoAlMax.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* gruppo AnIn2Max */
                this.registri.getReg_LenFromLabel("group_AnIn2AlMax", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.AnIn2Max keeps the recipient mask.
                conf.AnIn2Max = EasyUtil.registroToUInt32(ref registri, 0);

                if (!isZgprs)
                {
                    /* email Rientro AnIn2Max */
                    this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                    // The return text is slot MSG_AnIn2Max + 1.
                    index += (MSG_AnIn2Max + 1) * docLen;
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    textBoxRientroInAn2Max.Text = EasyUtil.registroToStringa(docLen, ref registri);

                    /* flag operatore_2 evento allarme An2Max*/
                    this.registri.getReg_LenFromLabel("operatore_2_AnIn2Max", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    if ((registri[0] & 0x80) == 0x80)
                    {
                        checkBoxRientroInAn2Max.Checked = true;
                    }
                    else
                    {
                        checkBoxRientroInAn2Max.Checked = false;
                    }
                }

                /* evento allarme An2Min*/
                if (isZgprs)
                {
                    // The Min alarm of input 2 is the last analog event read.
                    this.registri.getReg_LenFromLabel("flag_AnIn2AlMin", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }

                    readFlagEventoAllarmeOLD(ref ComboBoxInAn2EnableAlMin, ref CheckBoxInAn2InvioSmsAlMin, ref CheckBoxInAn2InvioMailAlMin,
                        ref CheckBoxComandoInAn2AlMin, registri[0]);
                }
                else
                {
                    this.registri.getReg_LenFromLabel("flag_AnIn2AlMin", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeNEW(ref ComboBoxInAn2EnableAlMin, ref CheckBoxInAn2InvioSmsAlMin, ref CheckBoxInAn2InvioMailAlMin,
                        ref CheckBoxComandoInAn2AlMin, ref registri);

                    this.registri.getReg_LenFromLabel("operatore_1_AnIn2AlMin", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readOperatoreEvento(
                            ref ComboBoxInAn2EnableAlMin,
                            ref CheckBoxInAn2InvioSmsAlMin,
                            ref CheckBoxInAn2InvioMailAlMin,
                            ref CheckBoxComandoInAn2AlMin,
                            ref ComboBoxInAn2ComandoAlMin,
                            ref ComboBoxInAn2Comando2AlMin,
                            ref ComboBoxInAn2Comando3AlMin,
                            ref registri
                            );
                }

                /* riarmo rimando SMS */
                this.registri.getReg_LenFromLabel("riarmo_AnIn2AlMin", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                NumericUpDownInAn2RiarmoAlMin.Value = registri[0];

                /* email testo AnIn2Min */
                this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                // MSG_AnIn2Min selects the Min text slot.
                index += (MSG_AnIn2Min * docLen);
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                TextBoxInAn2TestoAlMin.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* gruppo AnIn2Min */
                this.registri.getReg_LenFromLabel("group_AnIn2AlMin", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.AnIn2Min keeps the recipient mask.
                conf.AnIn2Min = EasyUtil.registroToUInt32(ref registri, 0);

                if (!isZgprs)
                {
                    /* email Rientro AnIn2Min */
                    this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                    // The return text is slot MSG_AnIn2Min + 1.
                    index += (MSG_AnIn2Min + 1) * docLen;
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    textBoxRientroInAn2Min.Text = EasyUtil.registroToStringa(docLen, ref registri);

                    /* flag operatore_2 evento allarme An2Min*/
                    this.registri.getReg_LenFromLabel("operatore_2_AnIn2Min", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    if ((registri[0] & 0x80) == 0x80)
                    {
                        checkBoxRientroInAn2Min.Checked = true;
                    }
                    else
                    {
                        checkBoxRientroInAn2Min.Checked = false;
                    }
                }

                // The bar is at 60 once both analog channels are loaded.
                bar.Value = 60;

                /* DIGITALI */

                /* ingresso digitale n.1 parte allarme*/
                this.registri.getReg_LenFromLabel("DI1_flags", ref index, ref docLen);
                // Digital input 1 begins with its flag word from DI1_flags, one register.
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The DI flag word is kept in valore because the condition read below reuses the
                // buffer.
                valore = registri[0];


                // condizione_DigIn1Al is read next. Its reply replaces the buffer, which is why
                // the DI flags were saved in valore first.
                this.registri.getReg_LenFromLabel("condizione_DigIn1Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }

                // The buffer is grown to two entries so that readFlagsDigitalIn gets the condition
                // in [0] and the DI flags in [1].
                EasyUtil.redim(ref registri, 2);
                registri[1] = valore;

                // readFlagsDigitalIn receives the two-element array itself, not by ref, together
                // with the type combo by ref.
                readFlagsDigitalIn(
                            ref comboBoxDigIn1TipoAl,
                            registri
                            );

                // The event flags are read after readFlagsDigitalIn, so the type combo is already
                // set before the enable combo and check boxes.
                if (isZgprs)
                {
                    // On Zgprs units the DI alarm flags are one register and no return-to-normal
                    // data is read.
                    this.registri.getReg_LenFromLabel("flag_DigIn1Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeOLD(
                            ref comboBoxDigIn1EnableAl,
                            ref checkBoxDigIn1InviaSmsAl,
                            ref checkBoxDigIn1InviaMailAl,
                            ref checkBoxDigIn1EseguiComandoAl,
                            registri[0]
                            );
                }
                else
                {
                    // For digital inputs the return-to-normal bit (bit 7 of operator_2) is read
                    // before the alarm flags and goes into the EnablRientro combo.
                    this.registri.getReg_LenFromLabel("operatore_2_DigIn1Al", ref index, ref docLen);
                    // operatore_2_DigIn1Al is read at its mapped length, and only bit 7 of its
                    // first register is used.
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    if ((registri[0] & 0x80) == 0x80)
                    {
                        // For example, 0x0080 selects index 1, while 0x0040 selects index 0.
                        comboBoxDigIn1EnablRientro.SelectedIndex = 1;
                    }
                    else
                    {
                        comboBoxDigIn1EnablRientro.SelectedIndex = 0;
                    }

                    this.registri.getReg_LenFromLabel("flag_DigIn1Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }

                    readFlagEventoAllarmeNEW(
                            ref comboBoxDigIn1EnableAl,
                            ref checkBoxDigIn1InviaSmsAl,
                            ref checkBoxDigIn1InviaMailAl,
                            ref checkBoxDigIn1EseguiComandoAl,
                            ref registri
                            );

                    // The operator block then refines the same enable combo and check boxes and
                    // fills the three command combos.
                    this.registri.getReg_LenFromLabel("operatore_1_DigIn1Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readOperatoreEvento(
                            ref comboBoxDigIn1EnableAl,
                            ref checkBoxDigIn1InviaSmsAl,
                            ref checkBoxDigIn1InviaMailAl,
                            ref checkBoxDigIn1EseguiComandoAl,
                            ref comboBoxDigIn1ComandoAl,
                            ref comboBoxDigIn1Comando2Al,
                            ref comboBoxDigIn1Comando3Al,
                            ref registri
                            );

                    this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                    // The return-to-normal text of a digital input is the slot after its alarm
                    // text.
                    index += (MSG_DigIn1 + 1) * docLen;
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    textBoxDigIn1TestoRientro.Text = EasyUtil.registroToStringa(docLen, ref registri);

                }

                /* riarmo rimando SMS*/
                this.registri.getReg_LenFromLabel("riarmo_DigIn1Al", ref index, ref docLen);
                // The SMS re-arm value for input 1 is one unscaled register. This read and the
                // ones after it run on every unit type.
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownDigIn1InibAl.Value = (decimal)registri[0];

                /* email */
                this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                // The alarm text is slot MSG_DigIn1. On non-Zgprs units the return text was
                // already read from MSG_DigIn1 + 1; the order does not matter because each read
                // works out its own address.
                index += MSG_DigIn1 * docLen;
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxDigIn1TestoAl.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* riarmo rimando Mail*/
                this.registri.getReg_LenFromLabel("group_DigIn1Al", ref index, ref docLen);
                // group_DigIn1Al is two registers forming the recipient mask stored in
                // conf.DigIn1.
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                conf.DigIn1 = EasyUtil.registroToUInt32(ref registri, 0);

                /* filtro ingresso digitale */
                this.registri.getReg_LenFromLabel("DigIn1Delay", ref index, ref docLen);
                // DigIn1Delay is a single register.
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The filter register is divided by 10 in integer arithmetic before the cast, so
                // tenths are lost. For example, 25 shows as 2.
                numericUpDownDigIn1FiltroAl.Value = (decimal)(registri[0] / 10);

                /* ingresso digitale n.2 parte allarme*/
                this.registri.getReg_LenFromLabel("DI2_flags", ref index, ref docLen);
                // Digital input 2 repeats input 1: flags saved, condition read, both combined for
                // readFlagsDigitalIn, then event flags, re-arm, text, group and filter.
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                valore = registri[0];


                this.registri.getReg_LenFromLabel("condizione_DigIn2Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }

                EasyUtil.redim(ref registri, 2);
                registri[1] = valore;

                // As for input 1, the condition is in [0] and the saved DI2 flags are in [1].
                readFlagsDigitalIn(ref comboBoxDigIn2TipoAl, registri);

                if (isZgprs)
                {
                    this.registri.getReg_LenFromLabel("flag_DigIn2Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeOLD(ref comboBoxDigIn2EnableAl, ref checkBoxDigIn2InviaSmsAl, ref checkBoxDigIn2InviaMailAl,
                        ref checkBoxDigIn2EseguiComandoAl, registri[0]);
                }
                else
                {
                    // On non-Zgprs units the return bit comes first, then the two-register flags,
                    // the operator block and the return text from slot MSG_DigIn2 + 1.
                    this.registri.getReg_LenFromLabel("operatore_2_DigIn2Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    if ((registri[0] & 0x80) == 0x80)
                    {
                        comboBoxDigIn2EnablRientro.SelectedIndex = 1;
                    }
                    else
                    {
                        comboBoxDigIn2EnablRientro.SelectedIndex = 0;
                    }

                    this.registri.getReg_LenFromLabel("flag_DigIn2Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeNEW(ref comboBoxDigIn2EnableAl, ref checkBoxDigIn2InviaSmsAl, ref checkBoxDigIn2InviaMailAl,
                        ref checkBoxDigIn2EseguiComandoAl, ref registri);

                    this.registri.getReg_LenFromLabel("operatore_1_DigIn2Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readOperatoreEvento(
                            ref comboBoxDigIn2EnableAl,
                            ref checkBoxDigIn2InviaSmsAl,
                            ref checkBoxDigIn2InviaMailAl,
                            ref checkBoxDigIn2EseguiComandoAl,
                            ref comboBoxDigIn2ComandoAl,
                            ref comboBoxDigIn2Comando2Al,
                            ref comboBoxDigIn2Comando3Al,
                            ref registri
                            );

                    this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                    index += (MSG_DigIn2 + 1) * docLen;
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    textBoxDigIn2TestoRientro.Text = EasyUtil.registroToStringa(docLen, ref registri);

                }

                /* riarmo rimando SMS*/
                this.registri.getReg_LenFromLabel("riarmo_DigIn2Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownDigIn2InibAl.Value = (decimal)registri[0];

                /* email */
                this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                // The input 2 alarm text comes from slot MSG_DigIn2.
                index += MSG_DigIn2 * docLen;
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxDigIn2TestoAl.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* riarmo rimando Mail*/
                this.registri.getReg_LenFromLabel("group_DigIn2Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                conf.DigIn2 = EasyUtil.registroToUInt32(ref registri, 0);

                /* filtro ingresso digitale */
                this.registri.getReg_LenFromLabel("DigIn2Delay", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The filter for input 2 uses the same integer division, so 19 shows as 1.
                numericUpDownDigIn2FiltroAl.Value = (decimal)(registri[0] / 10);

                /* ingresso digitale n.3 parte allarme*/
                this.registri.getReg_LenFromLabel("DI3_flags", ref index, ref docLen);
                // Digital input 3 follows the same steps with its DI3 labels.
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                valore = registri[0];

                this.registri.getReg_LenFromLabel("condizione_DigIn3Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }

                EasyUtil.redim(ref registri, 2);
                registri[1] = valore;

                readFlagsDigitalIn(ref comboBoxDigIn3TipoAl, registri);

                // The OLD and NEW branches for input 3 match those of inputs 1 and 2.
                if (isZgprs)
                {
                    this.registri.getReg_LenFromLabel("flag_DigIn3Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeOLD(ref comboBoxDigIn3EnableAl, ref checkBoxDigIn3InviaSmsAl, ref checkBoxDigIn3InviaMailAl,
                        ref checkBoxDigIn3EseguiComandoAl, registri[0]);
                }
                else
                {
                    this.registri.getReg_LenFromLabel("operatore_2_DigIn3Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    if ((registri[0] & 0x80) == 0x80)
                    {
                        comboBoxDigIn3EnablRientro.SelectedIndex = 1;
                    }
                    else
                    {
                        comboBoxDigIn3EnablRientro.SelectedIndex = 0;
                    }

                    this.registri.getReg_LenFromLabel("flag_DigIn3Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeNEW(ref comboBoxDigIn3EnableAl, ref checkBoxDigIn3InviaSmsAl, ref checkBoxDigIn3InviaMailAl,
                        ref checkBoxDigIn3EseguiComandoAl, ref registri);

                    this.registri.getReg_LenFromLabel("operatore_1_DigIn3Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readOperatoreEvento(
                            ref comboBoxDigIn3EnableAl,
                            ref checkBoxDigIn3InviaSmsAl,
                            ref checkBoxDigIn3InviaMailAl,
                            ref checkBoxDigIn3EseguiComandoAl,
                            ref comboBoxDigIn3ComandoAl,
                            ref comboBoxDigIn3Comando2Al,
                            ref comboBoxDigIn3Comando3Al,
                            ref registri
                            );

                    this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                    // The return text of input 3 comes from slot MSG_DigIn3 + 1.
                    index += (MSG_DigIn3 + 1) * docLen;
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    textBoxDigIn3TestoRientro.Text = EasyUtil.registroToStringa(docLen, ref registri);

                }

                /* riarmo rimando SMS*/
                this.registri.getReg_LenFromLabel("riarmo_DigIn3Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownDigIn3InibAl.Value = (decimal)registri[0];

                /* email */
                this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                index += MSG_DigIn3 * docLen;
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxDigIn3TestoAl.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* riarmo rimando Mail*/
                this.registri.getReg_LenFromLabel("group_DigIn3Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                conf.DigIn3 = EasyUtil.registroToUInt32(ref registri, 0);

                /* filtro ingresso digitale */
                this.registri.getReg_LenFromLabel("DigIn3Delay", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // Integer division again: 30 shows as 3, and 39 also shows as 3.
                numericUpDownDigIn3FiltroAl.Value = (decimal)(registri[0] / 10);


                /* ingresso digitale n.4 parte allarme*/
                this.registri.getReg_LenFromLabel("DI4_flags", ref index, ref docLen);
                // Digital input 4 is the last of the four and uses the DI4 labels.
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                valore = registri[0];

                this.registri.getReg_LenFromLabel("condizione_DigIn4Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }

                EasyUtil.redim(ref registri, 2);
                registri[1] = valore;

                readFlagsDigitalIn(ref comboBoxDigIn4TipoAl, registri);

                // The OLD and NEW branches for input 4 match those of the other inputs.
                if (isZgprs)
                {
                    this.registri.getReg_LenFromLabel("flag_DigIn4Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeOLD(ref comboBoxDigIn4EnableAl, ref checkBoxDigIn4InviaSmsAl, ref checkBoxDigIn4InviaMailAl,
                        ref checkBoxDigIn4EseguiComandoAl, registri[0]);
                }
                else
                {
                    this.registri.getReg_LenFromLabel("operatore_2_DigIn4Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    if ((registri[0] & 0x80) == 0x80)
                    {
                        comboBoxDigIn4EnablRientro.SelectedIndex = 1;
                    }
                    else
                    {
                        comboBoxDigIn4EnablRientro.SelectedIndex = 0;
                    }
                    this.registri.getReg_LenFromLabel("flag_DigIn4Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeNEW(ref comboBoxDigIn4EnableAl, ref checkBoxDigIn4InviaSmsAl, ref checkBoxDigIn4InviaMailAl,
                        ref checkBoxDigIn4EseguiComandoAl, ref registri);

                    this.registri.getReg_LenFromLabel("operatore_1_DigIn4Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readOperatoreEvento(
                            ref comboBoxDigIn4EnableAl,
                            ref checkBoxDigIn4InviaSmsAl,
                            ref checkBoxDigIn4InviaMailAl,
                            ref checkBoxDigIn4EseguiComandoAl,
                            ref comboBoxDigIn4ComandoAl,
                            ref comboBoxDigIn4Comando2Al,
                            ref comboBoxDigIn4Comando3Al,
                            ref registri
                            );

                    this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                    // The return text of input 4 comes from slot MSG_DigIn4 + 1.
                    index += (MSG_DigIn4 + 1) * docLen;
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    textBoxDigIn4TestoRientro.Text = EasyUtil.registroToStringa(docLen, ref registri);

                }


                /* riarmo rimando SMS*/
                this.registri.getReg_LenFromLabel("riarmo_DigIn4Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownDigIn4InibAl.Value = (decimal)registri[0];

                /* email */
                this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                // The input 4 alarm text comes from slot MSG_DigIn4.
                index += MSG_DigIn4 * docLen;
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxDigIn4TestoAl.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* riarmo rimando Mail*/
                this.registri.getReg_LenFromLabel("group_DigIn4Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                conf.DigIn4 = EasyUtil.registroToUInt32(ref registri, 0);

                /* filtro ingresso digitale */
                this.registri.getReg_LenFromLabel("DigIn4Delay", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The filter for input 4 drops tenths, as for the other inputs.
                numericUpDownDigIn4FiltroAl.Value = (decimal)(registri[0] / 10);

                /* fine ingressi digitali */

                bar.Value = 70;

                /* TOTALIZZATORI */

                /* totalizzatore n.1 parte allarme*/
                if (isZgprs)
                {
                    // Totalizers and counters each read a flag block, an SMS re-arm value, an
                    // alarm text, a 32-bit group mask and a 32-bit pulse threshold.
                    this.registri.getReg_LenFromLabel("flag_Tot1Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeOLD(
                            ref comboBoxTot1EnableAl,
                            ref checkBoxTot1InviaSmsAl,
                            ref checkBoxTot1InviaMailAl,
                            ref checkBoxTot1EseguiComandoAl,
                            registri[0]
                            );
                }
                else
                {
                    this.registri.getReg_LenFromLabel("flag_Tot1Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }

                    readFlagEventoAllarmeNEW(
                            ref comboBoxTot1EnableAl,
                            ref checkBoxTot1InviaSmsAl,
                            ref checkBoxTot1InviaMailAl,
                            ref checkBoxTot1EseguiComandoAl,
                            ref registri
                            );

                    this.registri.getReg_LenFromLabel("operatore_1_Tot1Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readOperatoreEvento(
                        ref comboBoxTot1EnableAl,
                        ref checkBoxTot1InviaSmsAl,
                        ref checkBoxTot1InviaMailAl,
                        ref checkBoxTot1EseguiComandoAl,
                        ref comboBoxTot1ComandoAl,
                        ref comboBoxTot1Comando2Al,
                        ref comboBoxTot1Comando3Al,
                        ref registri
                        );
                }

                /* riarmo rimando SMS*/
                this.registri.getReg_LenFromLabel("riarmo_Tot1Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The re-arm value for totalizer 1 is shown unscaled.
                numericUpDownTot1InibAl.Value = (decimal)registri[0];

                /* email */
                this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                // The totalizer 1 alarm text comes from slot MSG_Tot1. Totalizers and counters
                // read no return-to-normal text.
                index += MSG_Tot1 * docLen;
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxTot1TestoAl.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* riarmo rimando Mail*/
                this.registri.getReg_LenFromLabel("group_Tot1Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.Tot1 holds the recipient mask.
                conf.Tot1 = EasyUtil.registroToUInt32(ref registri, 0);

                /* soglia impulsi */
                this.registri.getReg_LenFromLabel("soglia_Tot1Al", ref index, ref docLen);
                // soglia_Tot1Al is two registers combined by registroToInt32 into a signed 32-bit
                // threshold.
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The pulse threshold is a 2-register 32-bit value, shown unscaled.
                numericUpDownTot1Soglia.Value = EasyUtil.registroToInt32(ref registri);

                /* contatore n.1 parte allarme*/
                if (isZgprs)
                {
                    // Counter 1 uses the same five reads as totalizer 1, with the Cont1 labels.
                    this.registri.getReg_LenFromLabel("flag_Cont1Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeOLD(
                            ref comboBoxCont1EnableAl,
                            ref checkBoxCont1InviaSmsAl,
                            ref checkBoxCont1InviaMailAl,
                            ref checkBoxCont1EseguiComandoAl,
                            registri[0]
                            );
                }
                else
                {
                    this.registri.getReg_LenFromLabel("flag_Cont1Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }

                    readFlagEventoAllarmeNEW(
                            ref comboBoxCont1EnableAl,
                            ref checkBoxCont1InviaSmsAl,
                            ref checkBoxCont1InviaMailAl,
                            ref checkBoxCont1EseguiComandoAl,
                            ref registri
                            );


                    this.registri.getReg_LenFromLabel("operatore_1_Cont1Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readOperatoreEvento(
                        ref comboBoxCont1EnableAl,
                        ref checkBoxCont1InviaSmsAl,
                        ref checkBoxCont1InviaMailAl,
                        ref checkBoxCont1EseguiComandoAl,
                        ref comboBoxCont1ComandoAl,
                        ref comboBoxCont1Comando2Al,
                        ref comboBoxCont1Comando3Al,
                        ref registri
                        );
                }


                /* riarmo rimando SMS*/
                this.registri.getReg_LenFromLabel("riarmo_Cont1Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownCont1InibAl.Value = (decimal)registri[0];

                /* email */
                this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                index += MSG_Cont1 * docLen;
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxCont1TestoAl.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* riarmo rimando Mail*/
                this.registri.getReg_LenFromLabel("group_Cont1Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                conf.Cont1 = EasyUtil.registroToUInt32(ref registri, 0);

                /* soglia impulsi */
                this.registri.getReg_LenFromLabel("soglia_Cont1Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // For example, a threshold of 100000 needs both registers; the combined int is
                // assigned as it is.
                numericUpDownCont1Soglia.Value = EasyUtil.registroToInt32(ref registri);

                /* totalizzatore n.2 parte allarme*/
                if (isZgprs)
                {
                    // Totalizer 2 follows the same sequence with the Tot2 labels.
                    this.registri.getReg_LenFromLabel("flag_Tot2Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeOLD(
                            ref comboBoxTot2EnableAl,
                            ref checkBoxTot2InviaSmsAl,
                            ref checkBoxTot2InviaMailAl,
                            ref checkBoxTot2EseguiComandoAl,
                            registri[0]
                            );
                }
                else
                {
                    // On other units totalizer 2 reads two flag registers and its operator_1
                    // block.
                    this.registri.getReg_LenFromLabel("flag_Tot2Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }

                    readFlagEventoAllarmeNEW(
                        ref comboBoxTot2EnableAl,
                        ref checkBoxTot2InviaSmsAl,
                        ref checkBoxTot2InviaMailAl,
                        ref checkBoxTot2EseguiComandoAl,
                        ref registri
                        );

                    this.registri.getReg_LenFromLabel("operatore_1_Tot2Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readOperatoreEvento(
                        ref comboBoxTot2EnableAl,
                        ref checkBoxTot2InviaSmsAl,
                        ref checkBoxTot2InviaMailAl,
                        ref checkBoxTot2EseguiComandoAl,
                        ref comboBoxTot2ComandoAl,
                        ref comboBoxTot2Comando2Al,
                        ref comboBoxTot2Comando3Al,
                        ref registri
                        );
                }
                /* riarmo rimando SMS*/
                this.registri.getReg_LenFromLabel("riarmo_Tot2Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownTot2InibAl.Value = (decimal)registri[0];

                /* email */
                this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                index += MSG_Tot2 * docLen;
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxTot2TestoAl.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* riarmo rimando Mail*/
                this.registri.getReg_LenFromLabel("group_Tot2Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                conf.Tot2 = EasyUtil.registroToUInt32(ref registri, 0);

                /* soglia impulsi */
                this.registri.getReg_LenFromLabel("soglia_Tot2Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownTot2Soglia.Value = EasyUtil.registroToInt32(ref registri);

                /* contatore n.2 parte allarme*/

                if (isZgprs)
                {
                    // Counter 2 follows the same sequence with the Cont2 labels.
                    this.registri.getReg_LenFromLabel("flag_Cont2Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeOLD(
                            ref comboBoxCont2EnableAl,
                            ref checkBoxCont2InviaSmsAl,
                            ref checkBoxCont2InviaMailAl,
                            ref checkBoxCont2EseguiComandoAl,
                            registri[0]
                            );
                }
                else
                {
                    // On other units counter 2 reads two flag registers and its operator_1 block.
                    this.registri.getReg_LenFromLabel("flag_Cont2Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }

                    readFlagEventoAllarmeNEW(
                        ref comboBoxCont2EnableAl,
                        ref checkBoxCont2InviaSmsAl,
                        ref checkBoxCont2InviaMailAl,
                        ref checkBoxCont2EseguiComandoAl,
                        ref registri
                        );

                    this.registri.getReg_LenFromLabel("operatore_1_Cont2Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readOperatoreEvento(
                        ref comboBoxCont2EnableAl,
                        ref checkBoxCont2InviaSmsAl,
                        ref checkBoxCont2InviaMailAl,
                        ref checkBoxCont2EseguiComandoAl,
                        ref comboBoxCont2ComandoAl,
                        ref comboBoxCont2Comando2Al,
                        ref comboBoxCont2Comando3Al,
                        ref registri
                        );
                }

                /* riarmo rimando SMS*/
                this.registri.getReg_LenFromLabel("riarmo_Cont2Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownCont2InibAl.Value = (decimal)registri[0];

                /* email */
                this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                index += MSG_Cont2 * docLen;
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxCont2TestoAl.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* riarmo rimando Mail*/
                this.registri.getReg_LenFromLabel("group_Cont2Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                conf.Cont2 = EasyUtil.registroToUInt32(ref registri, 0);

                /* soglia impulsi */
                this.registri.getReg_LenFromLabel("soglia_Cont2Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownCont2Soglia.Value = EasyUtil.registroToInt32(ref registri);

                bar.Value = 65;

                /* totalizzatore n.3 parte allarme*/

                if (isZgprs)
                {
                    // Totalizer 3 follows the same sequence with the Tot3 labels.
                    this.registri.getReg_LenFromLabel("flag_Tot3Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeOLD(
                            ref comboBoxTot3EnableAl,
                            ref checkBoxTot3InviaSmsAl,
                            ref checkBoxTot3InviaMailAl,
                            ref checkBoxTot3EseguiComandoAl,
                            registri[0]
                            );
                }
                else
                {
                    // On other units totalizer 3 reads two flag registers and its operator_1
                    // block.
                    this.registri.getReg_LenFromLabel("flag_Tot3Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeNEW(
                        ref comboBoxTot3EnableAl,
                        ref checkBoxTot3InviaSmsAl,
                        ref checkBoxTot3InviaMailAl,
                        ref checkBoxTot3EseguiComandoAl,
                        ref registri
                        );

                    this.registri.getReg_LenFromLabel("operatore_1_Tot3Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readOperatoreEvento(
                        ref comboBoxTot3EnableAl,
                        ref checkBoxTot3InviaSmsAl,
                        ref checkBoxTot3InviaMailAl,
                        ref checkBoxTot3EseguiComandoAl,
                        ref comboBoxTot3ComandoAl,
                        ref comboBoxTot3Comando2Al,
                        ref comboBoxTot3Comando3Al,
                        ref registri
                        );
                }

                /* riarmo rimando SMS*/
                this.registri.getReg_LenFromLabel("riarmo_Tot3Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownTot3InibAl.Value = (decimal)registri[0];

                /* email */
                this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                index += MSG_Tot3 * docLen;
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxTot3TestoAl.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* riarmo rimando Mail*/
                this.registri.getReg_LenFromLabel("group_Tot3Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                conf.Tot3 = EasyUtil.registroToUInt32(ref registri, 0);

                /* soglia impulsi */
                this.registri.getReg_LenFromLabel("soglia_Tot3Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownTot3Soglia.Value = EasyUtil.registroToInt32(ref registri);

                /* contatore n.3 parte allarme*/
                if (isZgprs)
                {
                    // Counter 3 follows the same sequence with the Cont3 labels.
                    this.registri.getReg_LenFromLabel("flag_Cont3Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeOLD(
                            ref comboBoxCont3EnableAl,
                            ref checkBoxCont3InviaSmsAl,
                            ref checkBoxCont3InviaMailAl,
                            ref checkBoxCont3EseguiComandoAl,
                            registri[0]
                            );
                }
                else
                {
                    // On other units counter 3 reads two flag registers and its operator_1 block.
                    this.registri.getReg_LenFromLabel("flag_Cont3Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }

                    readFlagEventoAllarmeNEW(
                        ref comboBoxCont3EnableAl,
                        ref checkBoxCont3InviaSmsAl,
                        ref checkBoxCont3InviaMailAl,
                        ref checkBoxCont3EseguiComandoAl,
                        ref registri
                        );

                    this.registri.getReg_LenFromLabel("operatore_1_Cont3Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readOperatoreEvento(
                        ref comboBoxCont3EnableAl,
                        ref checkBoxCont3InviaSmsAl,
                        ref checkBoxCont3InviaMailAl,
                        ref checkBoxCont3EseguiComandoAl,
                        ref comboBoxCont3ComandoAl,
                        ref comboBoxCont3Comando2Al,
                        ref comboBoxCont3Comando3Al,
                        ref registri
                        );
                }

                /* riarmo rimando SMS*/
                this.registri.getReg_LenFromLabel("riarmo_Cont3Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownCont3InibAl.Value = (decimal)registri[0];

                /* email */
                this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                index += MSG_Cont3 * docLen;
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxCont3TestoAl.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* riarmo rimando Mail*/
                this.registri.getReg_LenFromLabel("group_Cont3Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                conf.Cont3 = EasyUtil.registroToUInt32(ref registri, 0);

                /* soglia impulsi */
                this.registri.getReg_LenFromLabel("soglia_Cont3Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownCont3Soglia.Value = EasyUtil.registroToInt32(ref registri);

                /* totalizzatore n.4 parte allarme*/
                if (isZgprs)
                {
                    // Totalizer 4 follows the same sequence with the Tot4 labels.
                    this.registri.getReg_LenFromLabel("flag_Tot4Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeOLD(
                            ref comboBoxTot4EnableAl,
                            ref checkBoxTot4InviaSmsAl,
                            ref checkBoxTot4InviaMailAl,
                            ref checkBoxTot4EseguiComandoAl,
                            registri[0]
                            );
                }
                else
                {
                    // On other units totalizer 4 reads two flag registers and its operator_1
                    // block.
                    this.registri.getReg_LenFromLabel("flag_Tot4Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }

                    readFlagEventoAllarmeNEW(
                        ref comboBoxTot4EnableAl,
                        ref checkBoxTot4InviaSmsAl,
                        ref checkBoxTot4InviaMailAl,
                        ref checkBoxTot4EseguiComandoAl,
                        ref registri
                        );

                    this.registri.getReg_LenFromLabel("operatore_1_Tot4Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readOperatoreEvento(
                        ref comboBoxTot4EnableAl,
                        ref checkBoxTot4InviaSmsAl,
                        ref checkBoxTot4InviaMailAl,
                        ref checkBoxTot4EseguiComandoAl,
                        ref comboBoxTot4ComandoAl,
                        ref comboBoxTot4Comando2Al,
                        ref comboBoxTot4Comando3Al,
                        ref registri
                        );
                }

                /* riarmo rimando SMS*/
                this.registri.getReg_LenFromLabel("riarmo_Tot4Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownTot4InibAl.Value = (decimal)registri[0];

                /* email */
                this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                index += MSG_Tot4 * docLen;
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxTot4TestoAl.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* riarmo rimando Mail*/
                this.registri.getReg_LenFromLabel("group_Tot4Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                conf.Tot4 = EasyUtil.registroToUInt32(ref registri, 0);

                /* soglia impulsi */
                this.registri.getReg_LenFromLabel("soglia_Tot4Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownTot4Soglia.Value = EasyUtil.registroToInt32(ref registri);

                /* contatore n.4 parte allarme*/
                if (isZgprs)
                {
                    // Counter 4 is the last of the eight pulse channels.
                    this.registri.getReg_LenFromLabel("flag_Cont4Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeOLD(
                            ref comboBoxCont4EnableAl,
                            ref checkBoxCont4InviaSmsAl,
                            ref checkBoxCont4InviaMailAl,
                            ref checkBoxCont4EseguiComandoAl,
                            registri[0]
                            );
                }
                else
                {
                    // On other units counter 4 reads two flag registers and its operator_1 block.
                    this.registri.getReg_LenFromLabel("flag_Cont4Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }

                    readFlagEventoAllarmeNEW(
                        ref comboBoxCont4EnableAl,
                        ref checkBoxCont4InviaSmsAl,
                        ref checkBoxCont4InviaMailAl,
                        ref checkBoxCont4EseguiComandoAl,
                        ref registri
                        );

                    this.registri.getReg_LenFromLabel("operatore_1_Cont4Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readOperatoreEvento(
                        ref comboBoxCont4EnableAl,
                        ref checkBoxCont4InviaSmsAl,
                        ref checkBoxCont4InviaMailAl,
                        ref checkBoxCont4EseguiComandoAl,
                        ref comboBoxCont4ComandoAl,
                        ref comboBoxCont4Comando2Al,
                        ref comboBoxCont4Comando3Al,
                        ref registri
                        );
                }


                /* riarmo rimando SMS*/
                this.registri.getReg_LenFromLabel("riarmo_Cont4Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownCont4InibAl.Value = (decimal)registri[0];

                /* email */
                this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                index += MSG_Cont4 * docLen;
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxCont4TestoAl.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* riarmo rimando Mail*/
                this.registri.getReg_LenFromLabel("group_Cont4Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                conf.Cont4 = EasyUtil.registroToUInt32(ref registri, 0);

                /* soglia impulsi */
                this.registri.getReg_LenFromLabel("soglia_Cont4Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownCont4Soglia.Value = EasyUtil.registroToInt32(ref registri);

                /* fine TOTALIZZATORI */

                bar.Value = 75;

                /* BLACKOUT */

                if (isZgprs)
                {
                    // On Zgprs units the blackout flags are a single register, shared by the OLD
                    // decoder and the return enable below.
                    this.registri.getReg_LenFromLabel("flag_Blackout", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeOLD(
                            ref comboBoxBlackoutEnableAl,
                            ref checkBoxBlackoutInviaSmsAl,
                            ref checkBoxBlackoutInviaMailAl,
                            ref checkBoxBlackoutEseguiComandoAl,
                            registri[0]
                            );

                    // On a Zgprs unit the blackout return-to-normal enable is bit 14 of the same
                    // single flag register that the OLD decoder has just read.
                    if ((registri[0] & 0x4000) == 0)
                    {
                        // For example, 0x4000 or 0xC000 gives index 1, and 0x3FFF gives index 0.
                        comboBoxRientroBlackoutEnableAl.SelectedIndex = 0;
                    }
                    else
                    {
                        comboBoxRientroBlackoutEnableAl.SelectedIndex = 1;
                    }
                }
                else
                {
                    // Other units read two flag registers, the operator_1 block, the operator_2
                    // return flag, the return delay and the return text.
                    this.registri.getReg_LenFromLabel("flag_Blackout", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }

                    readFlagEventoAllarmeNEW(
                        ref comboBoxBlackoutEnableAl,
                        ref checkBoxBlackoutInviaSmsAl,
                        ref checkBoxBlackoutInviaMailAl,
                        ref checkBoxBlackoutEseguiComandoAl,
                        ref registri
                        );

                    this.registri.getReg_LenFromLabel("operatore_1_Blackout", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readOperatoreEvento(
                        ref comboBoxBlackoutEnableAl,
                        ref checkBoxBlackoutInviaSmsAl,
                        ref checkBoxBlackoutInviaMailAl,
                        ref checkBoxBlackoutEseguiComandoAl,
                        ref comboBoxBlackoutComandoAl,
                        ref comboBoxBlackoutComando2Al,
                        ref comboBoxBlackoutComando3Al,
                        ref registri
                        );

                    /* flag rientro Blackout*/
                    this.registri.getReg_LenFromLabel("operatore_2_Blackout", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    // On other units, return-to-normal counts as enabled only when both bits 0x80
                    // and 0x20 of operator_2 are set. Either bit alone reads as disabled.
                    if ((registri[0] & 0xA0) == 0xA0)
                    {
                        // For example, 0xE0 has both bits set and gives index 1, while 0x80 or
                        // 0x20 alone gives index 0.
                        comboBoxRientroBlackoutEnableAl.SelectedIndex = 1;
                    }
                    else
                    {
                        comboBoxRientroBlackoutEnableAl.SelectedIndex = 0;
                    }

                    /* soglia rientro Blackout */
                    this.registri.getReg_LenFromLabel("delay_rientro_Blackout", ref index, ref docLen);
                    // delay_rientro_Blackout is one register, and the docLen from this lookup is
                    // kept for the text read that follows.
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    // The delay register is divided by 600 in integer arithmetic, so remainders
                    // are dropped. For example, 1800 shows as 3.
                    numericUpDownRientroBlackoutSoglia.Value = (decimal)(registri[0] / 600);

                    /* testo mail rientro Blackout */
                    index += docLen;
                    // The return text is read from the address right after the delay entry, index
                    // + docLen, for docLen registers; both values come from the
                    // delay_rientro_Blackout lookup.
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    textBoxRientroBlackoutTestoAl.Text = EasyUtil.registroToStringa(docLen, ref registri);

                }

                /* soglia secondi */
                this.registri.getReg_LenFromLabel("delay_Blackout", ref index, ref docLen);
                // delay_Blackout is read on every unit type.
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // Same integer division by 600 as the return delay. For example, 1799 shows as 2.
                numericUpDownBlackoutSoglia.Value = (decimal)(registri[0] / 600);

                /* testo mail blackout */
                this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                // The blackout text is slot MSG_PowDown of the message table.
                index += MSG_PowDown * docLen;
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxBlackoutTestoAl.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* gruppo mail blackout */
                this.registri.getReg_LenFromLabel("group_Blackout", ref index, ref docLen);
                // conf.Blackout receives the 32-bit recipient mask.
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                conf.Blackout = EasyUtil.registroToUInt32(ref registri, 0);

                /* riarmo rimando sms blackout */
                this.registri.getReg_LenFromLabel("riarmo_Blackout", ref index, ref docLen);
                // riarmo_Blackout is a single register shown unscaled.
                registri = mRtu.Read_Holding_Registers(index, 1);
                numericUpDownBlackoutInibAl.Value = registri[0];
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }

                /* fine BLACKOUT */

                if (!isZgprs)
                {
                    /* flag e soglie ntc */
                    this.registri.getReg_LenFromLabel("ntc_flags", ref index, ref docLen);
                    // ntc_flags is one register, passed as a plain value to readFlagsCaldaia.
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    // The temperature section exists only on units that are not Zgprs.
                    readFlagsCaldaia(registri[0]);

                    // ntc_delay is shown in tenths using decimal division; for example, 45 shows
                    // as 4.5.
                    this.registri.getReg_LenFromLabel("ntc_delay", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    numericUpDownFiltroAllarmeCaldaia.Value = registri[0] / (decimal)10;

                    // ntc_high is held in valore while ntc_low is read into the buffer.
                    this.registri.getReg_LenFromLabel("ntc_high", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    // The high comfort temperature is kept in valore so that both the high and low
                    // values reach readTemperaturaComfort together.
                    valore = registri[0];

                    this.registri.getReg_LenFromLabel("ntc_low", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }

                    // readTemperaturaComfort receives the high value first and the low value
                    // second.
                    readTemperaturaComfort(
                            valore,
                            registri[0]
                            );

                    this.registri.getReg_LenFromLabel("ntc_high_flags", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 2);

                    // readFlagsComfort uses only the second of the two ntc_high_flags registers.
                    readFlagsComfort(
                            registri[1]
                            );

                    // ntc_high_operator_1 is read at its mapped length.
                    this.registri.getReg_LenFromLabel("ntc_high_operator_1", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    // The same routine decodes both operator blocks. false selects the
                    // high-temperature set and true the low-temperature set.
                    readOperatoreComfort(
                            ref registri,
                            false
                            );

                    this.registri.getReg_LenFromLabel("ntc_low_operator_1", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readOperatoreComfort(
                            ref registri,
                            true
                            );

                    /* ntc alMax */
                    this.registri.getReg_LenFromLabel("flag_tempMax", ref index, ref docLen);
                    // Maximum temperature alarm: two flag registers, then the operator block,
                    // threshold, group and text.
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeNEW(
                        ref comboBoxTMaxEnableCaldaia,
                        ref checkBoxTMaxInviaSmsCaldaia,
                        ref checkBoxTMaxInviaMailCaldaia,
                        ref checkBoxTMaxExeCom1Caldaia,
                        ref registri
                        );

                    this.registri.getReg_LenFromLabel("operatore_1_tempMax", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readOperatoreEvento(
                        ref comboBoxTMaxEnableCaldaia,
                        ref checkBoxTMaxInviaSmsCaldaia,
                        ref checkBoxTMaxInviaMailCaldaia,
                        ref checkBoxTMaxExeCom1Caldaia,
                        ref comboBoxTMaxComando1Caldaia,
                        ref comboBoxTMaxComando2Caldaia,
                        ref comboBoxTMaxComando3Caldaia,
                        ref registri
                        );

                    /* soglia TMax */
                    this.registri.getReg_LenFromLabel("soglia_tempMax", ref index, ref docLen);
                    // soglia_tempMax is one register.
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    // The temperature thresholds are in tenths of a degree, for example 215 shows
                    // as 21.5.
                    numericUpDownTMaxSogliaCaldaia.Value = (decimal)registri[0] / 10;

                    /* riarmo rimando email TMax */
                    this.registri.getReg_LenFromLabel("group_tempMax", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    conf.TempMax = EasyUtil.registroToUInt32(ref registri, 0);

                    /* testo email caldaia TMax */
                    this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                    // The TMax text is slot MSG_NtcMax.
                    index += MSG_NtcMax * docLen;
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    textBoxTMaxTestoCaldaia.Text = EasyUtil.registroToStringa(docLen, ref registri);

                    /* ntc alMin */
                    this.registri.getReg_LenFromLabel("flag_tempMin", ref index, ref docLen);
                    // The minimum temperature alarm follows the same order as TMax.
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeNEW(
                        ref comboBoxTMinEnableCaldaia,
                        ref checkBoxTMinInviaSmsCaldaia,
                        ref checkBoxTMinInviaMailCaldaia,
                        ref checkBoxTMinExeCom1Caldaia,
                        ref registri
                        );

                    this.registri.getReg_LenFromLabel("operatore_1_tempMin", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readOperatoreEvento(
                        ref comboBoxTMinEnableCaldaia,
                        ref checkBoxTMinInviaSmsCaldaia,
                        ref checkBoxTMinInviaMailCaldaia,
                        ref checkBoxTMinExeCom1Caldaia,
                        ref comboBoxTMinComando1Caldaia,
                        ref comboBoxTMinComando2Caldaia,
                        ref comboBoxTMinComando3Caldaia,
                        ref registri
                        );

                    /* soglia TMin */
                    this.registri.getReg_LenFromLabel("soglia_tempMin", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    // A raw 50 shows as 5.0.
                    numericUpDownTMinSogliaCaldaia.Value = (decimal)registri[0] / 10;

                    /* riarmo rimando email TMin */
                    this.registri.getReg_LenFromLabel("group_tempMin", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    conf.TempMin = EasyUtil.registroToUInt32(ref registri, 0);

                    /* testo email caldaia TMin */
                    this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                    // The TMin text comes from slot MSG_NtcMin.
                    index += MSG_NtcMin * docLen;
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    textBoxTMinTestoCaldaia.Text = EasyUtil.registroToStringa(docLen, ref registri);

                    /* isteresi temperatura TMax*/
                    this.registri.getReg_LenFromLabel("isteresi_tempMaxMin", ref index, ref docLen);
                    // The single hysteresis register goes into the TMax control only.
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }

                    // A NumericUpDown throws when Value is set outside Minimum..Maximum. Any raw
                    // value at or below Minimum*10 is therefore shown as Minimum instead.
                    if ((decimal)registri[0] > numericUpDownTMaxIsteresiCaldaia.Minimum * 10)
                    {
                        // For example, with a Minimum of 0.5 the limit is 5, so a raw 12 shows as
                        // 1.2 and a raw 4 shows as 0.5.
                        numericUpDownTMaxIsteresiCaldaia.Value = (decimal)registri[0] / 10;
                    }
                    else
                    {
                        numericUpDownTMaxIsteresiCaldaia.Value = numericUpDownTMaxIsteresiCaldaia.Minimum;
                    }
                }

                // The bar reaches 80 once blackout and temperature are done.
                bar.Value = 80;
                /* RISERVATO */

                /* ingresso digitale n.1 parte riservata*/
                this.registri.getReg_LenFromLabel("DI1_flags", ref index, ref docLen);
                // The reserved section reads DI1_flags again, the same register decoded earlier
                // for the digital input alarm.
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                valore = registri[0];

                // Delta and Leak share the DI flag word, the event flags, the threshold, the
                // re-arm value, the text and the group of each input, so each value read below
                // fills both sets of controls.
                readFlagsDigitalDelta(
                        ref comboBoxDelta1EnableAl,
                        ref comboBoxDelta1TipoAl,
                        valore
                        );

                // readFlagsLeak receives the same saved word as readFlagsDigitalDelta.
                readFlagsLeak(
                            ref comboBoxLeak1Enable,
                            valore
                            );

                if (isZgprs)
                {
                    // On Zgprs units one flag register is decoded twice by the OLD decoder, once
                    // into the Delta controls and once into the Leak controls.
                    this.registri.getReg_LenFromLabel("flag_Delta1Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeOLD(
                            ref comboBoxDelta1EnableAl,
                            ref checkBoxDelta1InviaSmsAl,
                            ref checkBoxDelta1InviaMailAl,
                            ref checkBoxDelta1EseguiComandoAl,
                            registri[0]
                            );

                    readFlagEventoAllarmeOLD(
                            ref comboBoxLeak1Enable,
                            ref checkBoxLeak1InviaSms,
                            ref checkBoxLeak1InviaMail,
                            ref checkBoxLeak1EseguiComando,
                            registri[0]
                            );
                }
                else
                {
                    // On other units the same two-register buffer goes to the NEW decoder for
                    // Delta and then for Leak.
                    this.registri.getReg_LenFromLabel("flag_Delta1Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeNEW(
                            ref comboBoxDelta1EnableAl,
                            ref checkBoxDelta1InviaSmsAl,
                            ref checkBoxDelta1InviaMailAl,
                            ref checkBoxDelta1EseguiComandoAl,
                            ref registri
                            );

                    readFlagEventoAllarmeNEW(
                            ref comboBoxLeak1Enable,
                            ref checkBoxLeak1InviaSms,
                            ref checkBoxLeak1InviaMail,
                            ref checkBoxLeak1EseguiComando,
                            ref registri
                            );

                    // One operator_1 block is read and then decoded into both control sets.
                    this.registri.getReg_LenFromLabel("operatore_1_Delta1Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readOperatoreEvento(
                        ref comboBoxDelta1EnableAl,
                        ref checkBoxDelta1InviaSmsAl,
                        ref checkBoxDelta1InviaMailAl,
                        ref checkBoxDelta1EseguiComandoAl,
                        ref comboBoxDelta1ComandoAl,
                        ref comboBoxDelta1Comando2Al,
                        ref comboBoxDelta1Comando3Al,
                        ref registri
                        );

                    readOperatoreEvento(
                        ref comboBoxLeak1Enable,
                        ref checkBoxLeak1InviaSms,
                        ref checkBoxLeak1InviaMail,
                        ref checkBoxLeak1EseguiComando,
                        ref comboBoxLeak1Comando,
                        ref comboBoxLeak1Comando2,
                        ref comboBoxLeak1Comando3,
                        ref registri
                        );
                }

                /* soglia Delta1 */
                this.registri.getReg_LenFromLabel("soglia_Delta1Al", ref index, ref docLen);
                // soglia_Delta1Al is two registers.
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // registroToInt32 is called twice on the same buffer, so both controls receive the
                // same 32-bit value.
                numericUpDownDelta1Soglia.Value = EasyUtil.registroToInt32(ref registri);
                numericUpDownLeak1Soglia.Value = EasyUtil.registroToInt32(ref registri);

                /* riarmo rimando SMS*/
                this.registri.getReg_LenFromLabel("riarmo_Delta1Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownDelta1InibAl.Value = (decimal)registri[0];
                // The single re-arm register fills both the Delta control and the Leak control.
                numericUpDownLeak1Inib.Value = (decimal)registri[0];

                /* email */
                this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                // This is the message slot for Delta1.
                index += MSG_Delta1 * docLen;
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // Both text boxes receive the same message slot, MSG_Delta1.
                textBoxDelta1TestoAl.Text = EasyUtil.registroToStringa(docLen, ref registri);
                textBoxLeak1Testo.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* riarmo rimando Mail*/
                this.registri.getReg_LenFromLabel("group_Delta1Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                conf.Delta1 = EasyUtil.registroToUInt32(ref registri, 0);
                // The same group mask goes into both conf.Delta1 and conf.Leak1.
                conf.Leak1 = EasyUtil.registroToUInt32(ref registri, 0);

                /* ingresso digitale n.2 parte allarme*/
                this.registri.getReg_LenFromLabel("DI2_flags", ref index, ref docLen);
                // Input 2 of the reserved section follows the same shared-register pattern as
                // input 1, with the Delta2 labels.
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                valore = registri[0];

                readFlagsDigitalDelta(
                    ref comboBoxDelta2EnableAl,
                    ref comboBoxDelta2TipoAl,
                    valore
                        );

                readFlagsLeak(
                            ref comboBoxLeak2Enable,
                            valore
                            );

                // The OLD or NEW decode again fills both the Delta2 and the Leak2 controls.
                if (isZgprs)
                {
                    this.registri.getReg_LenFromLabel("flag_Delta2Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeOLD(
                            ref comboBoxDelta2EnableAl,
                            ref checkBoxDelta2InviaSmsAl,
                            ref checkBoxDelta2InviaMailAl,
                            ref checkBoxDelta2EseguiComandoAl,
                            registri[0]
                            );

                    readFlagEventoAllarmeOLD(
                            ref comboBoxLeak2Enable,
                            ref checkBoxLeak2InviaSms,
                            ref checkBoxLeak2InviaMail,
                            ref checkBoxLeak2EseguiComando,
                            registri[0]
                            );
                }
                else
                {
                    this.registri.getReg_LenFromLabel("flag_Delta2Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeNEW(
                            ref comboBoxDelta2EnableAl,
                            ref checkBoxDelta2InviaSmsAl,
                            ref checkBoxDelta2InviaMailAl,
                            ref checkBoxDelta2EseguiComandoAl,
                            ref registri
                            );

                    readFlagEventoAllarmeNEW(
                            ref comboBoxLeak2Enable,
                            ref checkBoxLeak2InviaSms,
                            ref checkBoxLeak2InviaMail,
                            ref checkBoxLeak2EseguiComando,
                            ref registri
                            );

                    this.registri.getReg_LenFromLabel("operatore_1_Delta2Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readOperatoreEvento(
                        ref comboBoxDelta2EnableAl,
                        ref checkBoxDelta2InviaSmsAl,
                        ref checkBoxDelta2InviaMailAl,
                        ref checkBoxDelta2EseguiComandoAl,
                        ref comboBoxDelta2ComandoAl,
                        ref comboBoxDelta2Comando2Al,
                        ref comboBoxDelta2Comando3Al,
                        ref registri
                        );

                    readOperatoreEvento(
                            ref comboBoxLeak2Enable,
                            ref checkBoxLeak2InviaSms,
                            ref checkBoxLeak2InviaMail,
                            ref checkBoxLeak2EseguiComando,
                            ref comboBoxLeak2Comando,
                            ref comboBoxLeak2Comando2,
                            ref comboBoxLeak2Comando3,
                            ref registri
                            );
                }

                /* soglia Delta2 */
                this.registri.getReg_LenFromLabel("soglia_Delta2Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownDelta2Soglia.Value = EasyUtil.registroToInt32(ref registri);
                numericUpDownLeak2Soglia.Value = EasyUtil.registroToInt32(ref registri);

                /* riarmo rimando SMS*/
                this.registri.getReg_LenFromLabel("riarmo_Delta2Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownDelta2InibAl.Value = (decimal)registri[0];
                numericUpDownLeak2Inib.Value = (decimal)registri[0];

                /* email */
                this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                index += MSG_Delta2 * docLen;
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxDelta2TestoAl.Text = EasyUtil.registroToStringa(docLen, ref registri);
                textBoxLeak2Testo.Text = EasyUtil.registroToStringa(docLen, ref registri);
                /* riarmo rimando Mail*/
                this.registri.getReg_LenFromLabel("group_Delta2Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                conf.Delta2 = EasyUtil.registroToUInt32(ref registri, 0);
                conf.Leak2 = EasyUtil.registroToUInt32(ref registri, 0);
                /* ingresso digitale n.3 parte allarme*/
                this.registri.getReg_LenFromLabel("DI3_flags", ref index, ref docLen);
                // Input 3 of the reserved section uses the Delta3 labels.
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                valore = registri[0];

                readFlagsDigitalDelta(
                    ref comboBoxDelta3EnableAl,
                    ref comboBoxDelta3TipoAl,
                    valore
                        );

                readFlagsLeak(
                            ref comboBoxLeak3Enable,
                            valore
                            );

                // The Delta3 and Leak3 controls share every flag read in this branch.
                if (isZgprs)
                {
                    this.registri.getReg_LenFromLabel("flag_Delta3Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeOLD(
                            ref comboBoxDelta3EnableAl,
                            ref checkBoxDelta3InviaSmsAl,
                            ref checkBoxDelta3InviaMailAl,
                            ref checkBoxDelta3EseguiComandoAl,
                            registri[0]
                            );

                    readFlagEventoAllarmeOLD(
                            ref comboBoxLeak3Enable,
                            ref checkBoxLeak3InviaSms,
                            ref checkBoxLeak3InviaMail,
                            ref checkBoxLeak3EseguiComando,
                            registri[0]
                            );
                }
                else
                {
                    this.registri.getReg_LenFromLabel("flag_Delta3Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeNEW(
                            ref comboBoxDelta3EnableAl,
                            ref checkBoxDelta3InviaSmsAl,
                            ref checkBoxDelta3InviaMailAl,
                            ref checkBoxDelta3EseguiComandoAl,
                            ref registri
                            );

                    readFlagEventoAllarmeNEW(
                            ref comboBoxLeak3Enable,
                            ref checkBoxLeak3InviaSms,
                            ref checkBoxLeak3InviaMail,
                            ref checkBoxLeak3EseguiComando,
                            ref registri
                            );

                    this.registri.getReg_LenFromLabel("operatore_1_Delta3Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readOperatoreEvento(
                        ref comboBoxDelta3EnableAl,
                        ref checkBoxDelta3InviaSmsAl,
                        ref checkBoxDelta3InviaMailAl,
                        ref checkBoxDelta3EseguiComandoAl,
                        ref comboBoxDelta3ComandoAl,
                        ref comboBoxDelta3Comando2Al,
                        ref comboBoxDelta3Comando3Al,
                        ref registri
                        );

                    readOperatoreEvento(
                            ref comboBoxLeak3Enable,
                            ref checkBoxLeak3InviaSms,
                            ref checkBoxLeak3InviaMail,
                            ref checkBoxLeak3EseguiComando,
                            ref comboBoxLeak3Comando,
                            ref comboBoxLeak3Comando2,
                            ref comboBoxLeak3Comando3,
                            ref registri
                            );
                }

                /* soglia Delta3 */
                this.registri.getReg_LenFromLabel("soglia_Delta3Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownDelta3Soglia.Value = EasyUtil.registroToInt32(ref registri);
                numericUpDownLeak3Soglia.Value = EasyUtil.registroToInt32(ref registri);

                /* riarmo rimando SMS*/
                this.registri.getReg_LenFromLabel("riarmo_Delta3Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownDelta3InibAl.Value = (decimal)registri[0];
                numericUpDownLeak3Inib.Value = (decimal)registri[0];

                /* email */
                this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                index += MSG_Delta3 * docLen;
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxDelta3TestoAl.Text = EasyUtil.registroToStringa(docLen, ref registri);
                textBoxLeak3Testo.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* riarmo rimando Mail*/
                this.registri.getReg_LenFromLabel("group_Delta3Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                conf.Delta3 = EasyUtil.registroToUInt32(ref registri, 0);
                conf.Leak3 = EasyUtil.registroToUInt32(ref registri, 0);

                /* ingresso digitale n.4 parte allarme*/
                this.registri.getReg_LenFromLabel("DI4_flags", ref index, ref docLen);
                // Input 4 of the reserved section uses the Delta4 labels and ends the Delta and
                // Leak block.
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                valore = registri[0];

                readFlagsDigitalDelta(
                                    ref comboBoxDelta4EnableAl,
                                    ref comboBoxDelta4TipoAl,
                                    valore
                                        );


                readFlagsLeak(
                            ref comboBoxLeak4Enable,
                            valore
                            );

                // The Delta4 and Leak4 controls share every flag read in this branch.
                if (isZgprs)
                {
                    this.registri.getReg_LenFromLabel("flag_Delta4Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeOLD(
                            ref comboBoxDelta4EnableAl,
                            ref checkBoxDelta4InviaSmsAl,
                            ref checkBoxDelta4InviaMailAl,
                            ref checkBoxDelta4EseguiComandoAl,
                            registri[0]
                            );

                    readFlagEventoAllarmeOLD(
                            ref comboBoxLeak4Enable,
                            ref checkBoxLeak4InviaSms,
                            ref checkBoxLeak4InviaMail,
                            ref checkBoxLeak4EseguiComando,
                            registri[0]
                            );
                }
                else
                {
                    this.registri.getReg_LenFromLabel("flag_Delta4Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeNEW(
                            ref comboBoxDelta4EnableAl,
                            ref checkBoxDelta4InviaSmsAl,
                            ref checkBoxDelta4InviaMailAl,
                            ref checkBoxDelta4EseguiComandoAl,
                            ref registri
                            );

                    readFlagEventoAllarmeNEW(
                            ref comboBoxLeak4Enable,
                            ref checkBoxLeak4InviaSms,
                            ref checkBoxLeak4InviaMail,
                            ref checkBoxLeak4EseguiComando,
                            ref registri
                            );

                    this.registri.getReg_LenFromLabel("operatore_1_Delta4Al", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readOperatoreEvento(
                        ref comboBoxDelta4EnableAl,
                        ref checkBoxDelta4InviaSmsAl,
                        ref checkBoxDelta4InviaMailAl,
                        ref checkBoxDelta4EseguiComandoAl,
                        ref comboBoxDelta4ComandoAl,
                        ref comboBoxDelta4Comando2Al,
                        ref comboBoxDelta4Comando3Al,
                        ref registri
                        );

                    readOperatoreEvento(
                            ref comboBoxLeak4Enable,
                            ref checkBoxLeak4InviaSms,
                            ref checkBoxLeak4InviaMail,
                            ref checkBoxLeak4EseguiComando,
                            ref comboBoxLeak4Comando,
                            ref comboBoxLeak4Comando2,
                            ref comboBoxLeak4Comando3,
                            ref registri
                            );
                }

                /* soglia Delta4 */
                this.registri.getReg_LenFromLabel("soglia_Delta4Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownDelta4Soglia.Value = EasyUtil.registroToInt32(ref registri);
                numericUpDownLeak4Soglia.Value = EasyUtil.registroToInt32(ref registri);

                /* riarmo rimando SMS*/
                this.registri.getReg_LenFromLabel("riarmo_Delta4Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownDelta4InibAl.Value = (decimal)registri[0];
                numericUpDownLeak4Inib.Value = (decimal)registri[0];

                /* email */
                this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                index += MSG_Delta4 * docLen;
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxDelta4TestoAl.Text = EasyUtil.registroToStringa(docLen, ref registri);
                textBoxLeak4Testo.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* riarmo rimando Mail*/
                this.registri.getReg_LenFromLabel("group_Delta4Al", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                conf.Delta4 = EasyUtil.registroToUInt32(ref registri, 0);
                conf.Leak4 = EasyUtil.registroToUInt32(ref registri, 0);

                // The bar is at 90 after the Delta and Leak block.
                bar.Value = 90;

                /* CONTAORE */

                /* ingresso digitale n.1 parte allarme*/
                this.registri.getReg_LenFromLabel("DI1_flags", ref index, ref docLen);
                // The hour counters read DI1_flags a third time; only the logic combo is set from
                // it.
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                valore = registri[0];

                // The hour counters reuse the DI flag words, and readFlagsContaOre takes only the
                // logic setting from them.
                readFlagsContaOre(ref comboBoxHours1LogicaAl, valore);

                if (isZgprs)
                {
                    // Zgprs units decode flag_Hours1 with the OLD decoder and read no operator
                    // block or condition flag.
                    this.registri.getReg_LenFromLabel("flag_Hours1", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeOLD(
                            ref comboBoxHours1EnableAl,
                            ref checkBoxHours1InviaSmsAl,
                            ref checkBoxHours1InviaMailAl,
                            ref checkBoxHours1EseguiComandoAl,
                            registri[0]
                            );

                }
                else
                {
                    // Other units read two flag registers, the operator_1 block, then
                    // flag_condizione_Hours1.
                    this.registri.getReg_LenFromLabel("flag_Hours1", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeNEW(
                            ref comboBoxHours1EnableAl,
                            ref checkBoxHours1InviaSmsAl,
                            ref checkBoxHours1InviaMailAl,
                            ref checkBoxHours1EseguiComandoAl,
                            ref registri
                            );

                    this.registri.getReg_LenFromLabel("operatore_1_Hours1", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readOperatoreEvento(
                        ref comboBoxHours1EnableAl,
                        ref checkBoxHours1InviaSmsAl,
                        ref checkBoxHours1InviaMailAl,
                        ref checkBoxHours1EseguiComandoAl,
                        ref comboBoxHours1ComandoAl,
                        ref comboBoxHours1Comando2Al,
                        ref comboBoxHours1Comando3Al,
                        ref registri
                        );

                    this.registri.getReg_LenFromLabel("flag_condizione_Hours1", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    // Bit 7 of flag_condizione overrides the enable combo that readOperatoreEvento
                    // has just set, so this read must stay after it.
                    if ((registri[0] & 0x0080) == 0x0080)
                    {
                        // For example, 0x0080 sets index 1 even when the operator decode had left
                        // index 0.
                        comboBoxHours1EnableAl.SelectedIndex = 1;
                    }
                    else
                    {
                        comboBoxHours1EnableAl.SelectedIndex = 0;
                    }
                }

                /* riarmo rimando SMS*/
                this.registri.getReg_LenFromLabel("riarmo_Hours1", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownHours1InibAl.Value = (decimal)registri[0];

                /* timeout  Hours1*/
                this.registri.getReg_LenFromLabel("timeout_Hours1", ref index, ref docLen);
                // timeout_Hours1 is two registers combined into a signed 32-bit count of seconds.
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The timeout is stored in seconds and shown in whole hours. For example, 7200
                // shows as 2, and 5400 shows as 1.
                numericUpDownHours1Soglia.Value = EasyUtil.registroToInt32(ref registri) / 3600;

                /* email */
                this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                // The text for hour counter 1 comes from slot MSG_Hours1.
                index += MSG_Hours1 * docLen;
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxHours1TestoAl.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* riarmo rimando Mail*/
                this.registri.getReg_LenFromLabel("group_Hours1", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                conf.Hours1 = EasyUtil.registroToUInt32(ref registri, 0);

                /* ingresso digitale n.2 parte allarme*/
                this.registri.getReg_LenFromLabel("DI2_flags", ref index, ref docLen);
                // Hour counter 2 repeats counter 1 with DI2_flags and the Hours2 labels.
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                valore = registri[0];

                readFlagsContaOre(ref comboBoxHours2LogicaAl, valore);

                // On other units the condition flag again overrides the enable combo after the
                // operator block.
                if (isZgprs)
                {
                    this.registri.getReg_LenFromLabel("flag_Hours2", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeOLD(
                            ref comboBoxHours2EnableAl,
                            ref checkBoxHours2InviaSmsAl,
                            ref checkBoxHours2InviaMailAl,
                            ref checkBoxHours2EseguiComandoAl,
                            registri[0]
                            );
                }
                else
                {
                    this.registri.getReg_LenFromLabel("flag_Hours2", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeNEW(
                            ref comboBoxHours2EnableAl,
                            ref checkBoxHours2InviaSmsAl,
                            ref checkBoxHours2InviaMailAl,
                            ref checkBoxHours2EseguiComandoAl,
                            ref registri
                            );

                    this.registri.getReg_LenFromLabel("operatore_1_Hours2", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readOperatoreEvento(
                        ref comboBoxHours2EnableAl,
                        ref checkBoxHours2InviaSmsAl,
                        ref checkBoxHours2InviaMailAl,
                        ref checkBoxHours2EseguiComandoAl,
                        ref comboBoxHours2ComandoAl,
                        ref comboBoxHours2Comando2Al,
                        ref comboBoxHours2Comando3Al,
                        ref registri
                        );

                    this.registri.getReg_LenFromLabel("flag_condizione_Hours2", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    if ((registri[0] & 0x0080) == 0x0080)
                    {
                        comboBoxHours2EnableAl.SelectedIndex = 1;
                    }
                    else
                    {
                        comboBoxHours2EnableAl.SelectedIndex = 0;
                    }
                }

                /* riarmo rimando SMS*/
                this.registri.getReg_LenFromLabel("riarmo_Hours2", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownHours2InibAl.Value = (decimal)registri[0];

                /* timeout  Hours2*/
                this.registri.getReg_LenFromLabel("timeout_Hours2", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // For example, 3599 shows as 0, because the division by 3600 is done on integers.
                numericUpDownHours2Soglia.Value = EasyUtil.registroToInt32(ref registri) / 3600;

                /* email */
                this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                index += MSG_Hours2 * docLen;
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxHours2TestoAl.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* riarmo rimando Mail*/
                this.registri.getReg_LenFromLabel("group_Hours2", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                conf.Hours2 = EasyUtil.registroToUInt32(ref registri, 0);

                /* ingresso digitale n.3 parte allarme*/
                this.registri.getReg_LenFromLabel("DI3_flags", ref index, ref docLen);
                // Hour counter 3 uses DI3_flags and the Hours3 labels.
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                valore = registri[0];

                readFlagsContaOre(ref comboBoxHours3LogicaAl, valore);

                // On other units the condition flag again overrides the enable combo after the
                // operator block.
                if (isZgprs)
                {
                    this.registri.getReg_LenFromLabel("flag_Hours3", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeOLD(
                            ref comboBoxHours3EnableAl,
                            ref checkBoxHours3InviaSmsAl,
                            ref checkBoxHours3InviaMailAl,
                            ref checkBoxHours3EseguiComandoAl,
                            registri[0]
                            );
                }
                else
                {
                    this.registri.getReg_LenFromLabel("flag_Hours3", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeNEW(
                            ref comboBoxHours3EnableAl,
                            ref checkBoxHours3InviaSmsAl,
                            ref checkBoxHours3InviaMailAl,
                            ref checkBoxHours3EseguiComandoAl,
                            ref registri
                            );

                    this.registri.getReg_LenFromLabel("operatore_1_Hours3", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readOperatoreEvento(
                        ref comboBoxHours3EnableAl,
                        ref checkBoxHours3InviaSmsAl,
                        ref checkBoxHours3InviaMailAl,
                        ref checkBoxHours3EseguiComandoAl,
                        ref comboBoxHours3ComandoAl,
                        ref comboBoxHours3Comando2Al,
                        ref comboBoxHours3Comando3Al,
                        ref registri
                        );

                    this.registri.getReg_LenFromLabel("flag_condizione_Hours3", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    if ((registri[0] & 0x0080) == 0x0080)
                    {
                        comboBoxHours3EnableAl.SelectedIndex = 1;
                    }
                    else
                    {
                        comboBoxHours3EnableAl.SelectedIndex = 0;
                    }
                }

                /* riarmo rimando SMS*/
                this.registri.getReg_LenFromLabel("riarmo_Hours3", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownHours3InibAl.Value = (decimal)registri[0];

                /* timeout  Hours3*/
                this.registri.getReg_LenFromLabel("timeout_Hours3", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownHours3Soglia.Value = EasyUtil.registroToInt32(ref registri) / 3600;

                /* email */
                this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                index += MSG_Hours3 * docLen;
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxHours3TestoAl.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* riarmo rimando Mail*/
                this.registri.getReg_LenFromLabel("group_Hours3", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                conf.Hours3 = EasyUtil.registroToUInt32(ref registri, 0);

                /* ingresso digitale n.4 parte allarme*/
                this.registri.getReg_LenFromLabel("DI4_flags", ref index, ref docLen);
                // Hour counter 4 uses DI4_flags and the Hours4 labels.
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                valore = registri[0];

                readFlagsContaOre(ref comboBoxHours4LogicaAl, valore);

                // On other units the condition flag again overrides the enable combo after the
                // operator block.
                if (isZgprs)
                {
                    this.registri.getReg_LenFromLabel("flag_Hours4", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeOLD(
                            ref comboBoxHours4EnableAl,
                            ref checkBoxHours4InviaSmsAl,
                            ref checkBoxHours4InviaMailAl,
                            ref checkBoxHours4EseguiComandoAl,
                            registri[0]
                            );
                }
                else
                {
                    this.registri.getReg_LenFromLabel("flag_Hours4", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 2);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readFlagEventoAllarmeNEW(
                            ref comboBoxHours4EnableAl,
                            ref checkBoxHours4InviaSmsAl,
                            ref checkBoxHours4InviaMailAl,
                            ref checkBoxHours4EseguiComandoAl,
                            ref registri
                            );

                    this.registri.getReg_LenFromLabel("operatore_1_Hours4", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, docLen);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readOperatoreEvento(
                        ref comboBoxHours4EnableAl,
                        ref checkBoxHours4InviaSmsAl,
                        ref checkBoxHours4InviaMailAl,
                        ref checkBoxHours4EseguiComandoAl,
                        ref comboBoxHours4ComandoAl,
                        ref comboBoxHours4Comando2Al,
                        ref comboBoxHours4Comando3Al,
                        ref registri
                        );

                    this.registri.getReg_LenFromLabel("flag_condizione_Hours4", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 1);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    if ((registri[0] & 0x0080) == 0x0080)
                    {
                        comboBoxHours4EnableAl.SelectedIndex = 1;
                    }
                    else
                    {
                        comboBoxHours4EnableAl.SelectedIndex = 0;
                    }
                }

                /* riarmo rimando SMS*/
                this.registri.getReg_LenFromLabel("riarmo_Hours4", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 1);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownHours4InibAl.Value = (decimal)registri[0];

                /* timeout  Hours4*/
                this.registri.getReg_LenFromLabel("timeout_Hours4", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownHours4Soglia.Value = EasyUtil.registroToInt32(ref registri) / 3600;

                /* email */
                this.registri.getReg_LenFromLabel("messaggi", ref index, ref docLen);
                index += MSG_Hours4 * docLen;
                registri = mRtu.Read_Holding_Registers(index, docLen);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxHours4TestoAl.Text = EasyUtil.registroToStringa(docLen, ref registri);

                /* riarmo rimando Mail*/
                this.registri.getReg_LenFromLabel("group_Hours4", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                conf.Hours4 = EasyUtil.registroToUInt32(ref registri, 0);

                /* fine ingressi digitali */

                /* RTC e LOG*/

                this.registri.getReg_LenFromLabel("rtc_flags", ref index, ref docLen);
                // rtc_flags is two registers.
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The RTC and log flags are 32-bit words built from two registers each.
                valore = EasyUtil.registroToInt32(ref registri);
                readModRTCFlags(valore);

                // log_flags is two registers combined the same way and decoded by readModLOGFlags.
                this.registri.getReg_LenFromLabel("log_flags", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                valore = EasyUtil.registroToInt32(ref registri);
                readModLOGFlags(valore);

                this.registri.getReg_LenFromLabel("log_group", ref index, ref docLen);
                registri = mRtu.Read_Holding_Registers(index, 2);
                if (registri.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.LogDest holds the 32-bit value read from log_group.
                conf.LogDest = EasyUtil.registroToUInt32(ref registri, 0);

                /* Variabili */
                foreach (DataTypes.Variable v in conf.ListaVariabili)
                {
                    // The name prefixes come from the localized resources, so this match follows
                    // the UI language in use.
                    if (v.nome.StartsWith(Easy_AlriVan.Properties.Resources.digitale1) | v.nome.StartsWith(Easy_AlriVan.Properties.Resources.digitale2))
                    {
                        // Both digital variables read the same io_din_flags register, so they end
                        // with the same enable state.
                        this.registri.getReg_LenFromLabel("io_din_flags", ref index, ref docLen);
                        registri = mRtu.Read_Holding_Registers(index, 1);
                        if ((registri[0] & 0x8000) != 0)
                        {
                            // Bit 15 decides: 0x8000 enables the variable, and 0x7FFF does not.
                            v.enable = true;
                        }
                        else
                        {
                            v.enable = false;
                        }

                    }
                    else if (v.nome.Equals(Easy_AlriVan.Properties.Resources.Temperatura))
                    {
                        // The flags label is built from the variable's label plus "_flags", so
                        // every variable needs a matching entry in the register map.
                        this.registri.getReg_LenFromLabel(v.label + "_flags", ref index, ref docLen);
                        // Temperature variables test bit 15 of their own flag register.
                        registri = mRtu.Read_Holding_Registers(index, 1);
                        if (registri.Length == 0)
                        {
                            rcvModbusError(null);
                            return false;
                        }

                        if ((registri[0] & 0x8000) != 0)
                        {
                            v.enable = true;
                        }
                        else
                        {
                            v.enable = false;
                        }
                    }
                    else
                    {
                        // Every other variable tests bit 7: 0x0080 enables it, and 0x0040 does
                        // not.
                        this.registri.getReg_LenFromLabel(v.label + "_flags", ref index, ref docLen);
                        registri = mRtu.Read_Holding_Registers(index, 1);
                        if (registri.Length == 0)
                        {
                            rcvModbusError(null);
                            return false;
                        }
                        if ((registri[0] & 0x0080) != 0)
                        {
                            v.enable = true;
                        }
                        else
                        {
                            v.enable = false;
                        }
                    }
                }

                // The bar reaches 95 after the variables.
                bar.Value = 95;
                /* LETTURA TIMER PERIODICI*/
                if (isZgprs)
                {
                    this.registri.getReg_LenFromLabel("timer1_flags", ref index, ref docLen);
                    // Zgprs units read ten registers for timer 1 and pass them to readModTimer1.
                    registri = mRtu.Read_Holding_Registers(index, 10);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    readModTimer1(registri);
                }
                else
                {
                    this.registri.getReg_LenFromLabel("timer1_flags", ref index, ref docLen);
                    // Other units read twelve registers for timer 1, which setTimerPeriodico
                    // decodes into conf.timers[0].
                    registri = mRtu.Read_Holding_Registers(index, 12);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    DataTypes.clsTimerPeriodo timerPeriodico;
                    // The timer taken from the list is decoded, then put back at position 0 so
                    // that the list keeps the updated object.
                    timerPeriodico = (DataTypes.clsTimerPeriodo)conf.timers[0];

                    setTimerPeriodico(registri, ref timerPeriodico);
                    // enabled is set to true after decoding, whatever the registers contained.
                    timerPeriodico.enabled = true;

                    conf.timers.RemoveAt(0);
                    conf.timers.Insert(0, timerPeriodico);

                    // readLogTimer runs after timer 1 is back in conf.timers.
                    readLogTimer();
                }


                //Timer SOLO PER V3
                if (!isZgprs && (myApp.codice & 0x0000FFFF) != 0)
                {
                    /* LETTURA TIMER PERIODICI 2,3 e 4*/
                    EasyUtil.redim(ref registri, 12);
                    // Periodic timers run from index 1 up to numTimerPeriodici - 1. Their labels
                    // are numbered one higher, timer2, timer3 and so on.
                    for (int i = 1; i < numTimerPeriodici; i++)
                    {
                        // This block runs only on non-Zgprs units whose myApp.codice has a nonzero
                        // low 16 bits; for example, 0x00010001 qualifies and 0x00010000 does not.
                        DataTypes.clsTimerPeriodo timerPeriodico;
                        // Entries 1 to numTimerPeriodici - 1 must be clsTimerPeriodo objects. Any
                        // other type throws InvalidCastException, which ends the read in the
                        // catch.
                        timerPeriodico = (DataTypes.clsTimerPeriodo)conf.timers[i];
                        // For example, with numTimerPeriodici set to 4, the loop covers i = 1, 2
                        // and 3 and the labels timer2_flags to timer4_flags.
                        this.registri.getReg_LenFromLabel("timer" + (i + 1) + "_flags", ref index, ref docLen);
                        registri = mRtu.Read_Holding_Registers(index, 12);
                        if (registri.Length == 0)
                        {
                            rcvModbusError(null);
                            return false;
                        }
                        setTimerPeriodico(registri, ref timerPeriodico);


                        // Trigger action 1 is a separate two-register value, read after the
                        // 12-register block.
                        this.registri.getReg_LenFromLabel("timer" + (i + 1) + "_TriggerAction1", ref index, ref docLen);
                        registri = mRtu.Read_Holding_Registers(index, 2);
                        if (registri.Length == 0)
                        {
                            rcvModbusError(null);
                            return false;
                        }
                        timerPeriodico.action1 = EasyUtil.registroToUInt32(ref registri, 0);


                        // Trigger action 2 follows the same pattern.
                        this.registri.getReg_LenFromLabel("timer" + (i + 1) + "_TriggerAction2", ref index, ref docLen);
                        registri = mRtu.Read_Holding_Registers(index, 2);
                        if (registri.Length == 0)
                        {
                            rcvModbusError(null);
                            return false;
                        }
                        timerPeriodico.action2 = EasyUtil.registroToUInt32(ref registri, 0);
                    }

                    /* LETTURA TIMER CALENDARI*/

                    EasyUtil.redim(ref registri, 62);
                    // Calendar timers follow the periodic ones in conf.timers and in the label
                    // numbering, so index i uses label timer(i+1).
                    for (int i = numTimerPeriodici; i < numTimerCalendari + numTimerPeriodici; i++)
                    {
                        DataTypes.clsTimerCalendario timerCalendario;
                        // The entries after the periodic timers must be clsTimerCalendario;
                        // otherwise the cast throws.
                        timerCalendario = (DataTypes.clsTimerCalendario)conf.timers[i];

                        // For example, with four periodic and four calendar timers, i runs from 4
                        // to 7 and the labels run from timer5_flags to timer8_flags.
                        this.registri.getReg_LenFromLabel("timer" + (i + 1) + "_flags", ref index, ref docLen);
                        registri = mRtu.Read_Holding_Registers(index, 62);
                        if (registri.Length == 0)
                        {
                            rcvModbusError(null);
                            return false;
                        }

                        // Calendar block of 62 registers: flags in [0], log level in [1], then
                        // seven 8-register day actions from Sunday at [2] to Saturday at [50],
                        // with 32-bit start at [58] and stop at [60].
                        timerCalendario.flags = registri[0];
                        timerCalendario.runLogLevel = registri[1];
                        // regToTimerAction is given the buffer and a start offset. Day n, counting
                        // Sunday as 0, starts at 2 + 8 * n, so Wednesday starts at 26.
                        timerCalendario.dom_act = regToTimerAction(registri, 2);
                        timerCalendario.lun_act = regToTimerAction(registri, 10);
                        timerCalendario.mar_act = regToTimerAction(registri, 18);
                        timerCalendario.mer_act = regToTimerAction(registri, 26);
                        timerCalendario.gio_act = regToTimerAction(registri, 34);
                        timerCalendario.ven_act = regToTimerAction(registri, 42);
                        timerCalendario.sab_act = regToTimerAction(registri, 50);
                        // Start and stop use the last four registers, 58-59 and 60-61, so the
                        // whole 62-register read is used.
                        timerCalendario.start = EasyUtil.registroToUInt32(ref registri, 58);
                        timerCalendario.stop = EasyUtil.registroToUInt32(ref registri, 60);

                        // CalendarAction1 and CalendarAction2 are separate two-register reads
                        // after the block.
                        this.registri.getReg_LenFromLabel("timer" + (i + 1) + "_CalendarAction1", ref index, ref docLen);
                        registri = mRtu.Read_Holding_Registers(index, 2);
                        if (registri.Length == 0)
                        {
                            rcvModbusError(null);
                            return false;
                        }
                        timerCalendario.action1 = EasyUtil.registroToUInt32(ref registri, 0);

                        this.registri.getReg_LenFromLabel("timer" + (i + 1) + "_CalendarAction2", ref index, ref docLen);
                        registri = mRtu.Read_Holding_Registers(index, 2);
                        if (registri.Length == 0)
                        {
                            rcvModbusError(null);
                            return false;
                        }
                        timerCalendario.action2 = (EasyUtil.registroToUInt32(ref registri, 0));
                    }

                    /* costruisco le tabelle dei 4 timers*/
                    conf.buildDataGridViewTimer(ref dataGridViewTimers);
                }

                /* RS485#1 */
                if (isZgprs)
                {
                    // RS485 port 1 on Zgprs units: three registers holding the flags, the timeout
                    // and the delay.
                    this.registri.getReg_LenFromLabel("RS485#1_flags", ref index, ref docLen);
                    registri = mRtu.Read_Holding_Registers(index, 3);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }

                    // readRS485Flags decodes the flag word into the baud, stop-bit, parity and
                    // enable combos.
                    readRS485Flags(
                        ref comboBoxRS485_1_BAUD,
                        ref comboBoxRS485_1_stopbit,
                        ref comboBoxRS485_1_parity,
                        ref comboBoxRS485_1_abilitazione,
                        registri[0]
                        );

                    // The RS485 timeout and delay are in tenths. A zero register is replaced by
                    // the control's Minimum so that the assignment stays within range.
                    if (((decimal)registri[1] / 10) > 0)
                    {
                        // For example, a raw 25 shows as 2.5.
                        numericUpDownRS485_1_timeout.Value = (decimal)registri[1] / 10;
                    }
                    else
                    {
                        // A raw 0 gives 0 after division and falls to this branch, which sets the
                        // control's Minimum.
                        numericUpDownRS485_1_timeout.Value = numericUpDownRS485_1_timeout.Minimum;
                    }

                    if (((decimal)registri[2] / 10) > 0)
                    {
                        numericUpDownRS485_1_delay.Value = (decimal)registri[2] / 10;
                    }
                    else
                    {
                        numericUpDownRS485_1_delay.Value = numericUpDownRS485_1_delay.Minimum;
                    }

                    /* RS485#2 */
                    this.registri.getReg_LenFromLabel("RS485#2_flags", ref index, ref docLen);
                    // Port 2 uses the same three-register layout under RS485#2_flags.
                    registri = mRtu.Read_Holding_Registers(index, 3);
                    if (registri.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }

                    readRS485Flags(
                        ref comboBoxRS485_2_BAUD,
                        ref comboBoxRS485_2_stopbit,
                        ref comboBoxRS485_2_parity,
                        ref comboBoxRS485_2_abilitazione,
                        registri[0]
                        );

                    if (((decimal)registri[1] / 10) > 0)
                    {
                        numericUpDownRS485_2_timeout.Value = (decimal)registri[1] / 10;
                    }
                    else
                    {
                        numericUpDownRS485_2_timeout.Value = numericUpDownRS485_2_timeout.Minimum;
                    }

                    if (((decimal)registri[2] / 10) > 0)
                    {
                        numericUpDownRS485_2_delay.Value = (decimal)registri[2] / 10;
                    }
                    else
                    {
                        numericUpDownRS485_2_delay.Value = numericUpDownRS485_2_delay.Minimum;
                    }

                    /* RICHIESTE MODBUS*/
                    /* ciclo lettura 20 richieste modbus*/
                    bool fineLista = false;
                    // At most 20 Modbus master requests are read, numbered 0 to 19. The loop also
                    // stops at the first request whose enable flag is clear.
                    int ptrMB = 0;
                    DataTypes.LetturaModbus tmpLetturaModbus;
                    // The request list is cleared before the loop, so it ends with exactly the
                    // enabled requests read here.
                    conf.readModbus.Clear();
                    while (!fineLista)
                    {
                        // The labels run from ModbusMaster_0_flags to ModbusMaster_19_flags.
                        this.registri.getReg_LenFromLabel("ModbusMaster_" + ptrMB.ToString() + "_flags", ref index, ref docLen);
                        // The end flag is set before entry 19 is read, so entry 19 is still
                        // processed and then the loop ends.
                        if (ptrMB == 19)
                        {
                            fineLista = true;
                        }
                        // Each request reads six registers: [0] flags, [1] type word, [2] UART and
                        // slave word, [3] register number and [5] poll time.
                        registri = mRtu.Read_Holding_Registers(index, 6);
                        if (registri.Length == 0)
                        {
                            rcvModbusError(null);
                            return false;
                        }

                        /* Flag abilitazione richiesta modbus */
                        tmpLetturaModbus = new DataTypes.LetturaModbus();
                        // readModbusFlags decodes the flags into the new object and returns
                        // whether the request is enabled.
                        if (readModbusFlags(ref tmpLetturaModbus, registri[0]) == true)
                        {
                            // Word [1] holds the request type in bits 0-7, the data type in bits
                            // 8-11 and the byte swap in bit 15. Word [2] holds the UART in bits
                            // 0-7 and the slave address in bits 8-11.
                            tmpLetturaModbus.tipoRichiesta = registri[1] & 0x00FF;
                            // For example, 0x8203 in word [1] gives request type 3, data type 2
                            // and swap 1.
                            tmpLetturaModbus.tipoDato = (registri[1] & 0x0F00) >> 8;
                            if ((registri[1] & 0x8000) != 0)
                            {
                                tmpLetturaModbus.swap = 1;
                            }

                            // For example, 0x0501 in word [2] gives UART 1 and slave address 5.
                            // The address field is four bits wide, so it ranges from 0 to 15.
                            tmpLetturaModbus.uart = (registri[2] & 0x00FF);
                            tmpLetturaModbus.address = (registri[2] & 0x0F00) >> 8;
                            tmpLetturaModbus.register = registri[3];
                            tmpLetturaModbus.polltime = registri[5];

                            /* lettura tabella tag */
                            this.registri.getReg_LenFromLabel("labels", ref index, ref docLen);
                            // The request tags are in the labels table, starting at slot 24, one
                            // docLen-register slot per request.
                            index += (24 + ptrMB) * docLen;
                            // For example, request 2 reads slot 26, which starts 26 * docLen
                            // registers past the table base.
                            registri = mRtu.Read_Holding_Registers(index, docLen);
                            if (registri.Length == 0)
                            {
                                rcvModbusError(null);
                                return false;
                            }

                            tmpLetturaModbus.tag = EasyUtil.registroToStringa(docLen, ref registri);

                            // setBytes runs after every field has been set, so it works on the
                            // decoded values.
                            tmpLetturaModbus.setBytes();
                            conf.readModbus.Add(tmpLetturaModbus);
                            // ptrMB advances only for enabled entries, so a disabled entry ends
                            // the list.
                            ptrMB = ptrMB + 1;
                        }
                        else
                        {
                            // A disabled request ends the list, and later entries are not read
                            // even if they are enabled.
                            fineLista = true;
                        }
                    }

                    /* costruisco le tabelle dei contatti telefonici, richeste modbus e log variabili*/
                    conf.buildDataGridViewReadModbus(dataGridViewReadModbus, conf.readModbus);
                }
                // The grids are rebuilt from conf only after every list has been read.
                conf.buildDataGridViewContatti(dataGridViewNumeri, conf.phoneNum);
                // The phone and mail grids are rebuilt on every unit type.
                conf.buildDataGridViewContatti(dataGridViewMail, conf.mailAdd);
                // The log variables grid is also given conf.readModbus. On non-Zgprs units this
                // method does not reload that list.
                conf.buildDataGridViewLogVariabili(dataGridViewLogVariabili, conf.ListaVariabili, conf.readModbus);

                // The bar reaches 100 once every section has been read.
                bar.Value = 100;

                // The port is closed before the success message is shown.
                mCom.Serial_Close();

                EasyUtil.visualizzaMsg(Easy_AlriVan.Properties.Resources.ReadOK, this);
               
                // true is returned only from here, after every read and grid rebuild.
                return true;
            }
            catch (Exception err)
            {
                // Any exception lands here and is passed to rcvModbusError, for example a
                // NumericUpDown value out of range or an invalid timer cast.
                rcvModbusError(err);
                // false tells the caller the read did not finish. Controls filled before the
                // exception keep their new values.
                return false;
            }
        }

        /*—————————————————————————————————————————————————————*/
    }
}
