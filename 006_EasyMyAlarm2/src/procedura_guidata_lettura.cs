/*
 * Loads the alarm unit's whole configuration into the wizard by reading holding registers over
 * Modbus RTU, one labelled block at a time. For each block, the registri map gives the address,
 * and usually the length, from a label. The read goes through mRtu, which is bound to the serial
 * port mCom, and the result is decoded straight into form controls or into fields and lists of
 * conf. The sections run in a fixed order because some decoders read controls filled earlier, such
 * as the input type combo, and because values carry over between reads in i, flag_temp and
 * divisore. The first empty read, or any exception, stops the load and reports through
 * rcvModbusError; only a full pass rebuilds the grids, closes the port and shows the success
 * message. The timer, pool and stored-current sections run only when the matching bits of
 * myApp.codice are set.
 */
using System;
using System.IO.Ports;
using System.Windows.Forms;


namespace Easy_MyAlarm2
{
    public partial class procedura_guidata : System.Windows.Forms.Form
    {
        /// <summary>
        /// Reads the unit's whole configuration over Modbus RTU and fills the wizard's controls and
        /// the conf object, moving the given progress bar from 0 to 100. It returns true only when
        /// every read succeeded. The first read that comes back empty, or any exception, reports
        /// through rcvModbusError and returns false. Controls filled before that point keep the
        /// values already written, and later sections keep whatever they showed before the call.
        /// </summary>
        private bool receiveModbus(ref ProgressBar bar)
        {
            // Every read replaces this array, so a value needed after a later read must be copied
            // out first. flag_temp, stringhe and i do this for the flags registers, the custom
            // labels and the weighing decimals.
            int[] registro_letto;
            // i first holds each weighing channel's extra decimal count and is then reused as the
            // index of the custom label loop. That loop starts it again from 0, so no weighing
            // value carries into the labels.
            int i;
            // tmpAbilitaScala holds each analog input's scaling bit, which is always 0 or 1 after
            // the shift. The pool section later reuses it as a fixed decimal count of 1.
            int tmpAbilitaScala;

            // The try also covers closing and opening the port. An exception there takes the same
            // exit as a failure during the register reads, and no separate handling exists for
            // port errors.
            try
            {
                // The port is closed first so the open below always applies the fixed settings,
                // even when it was already open with others.
                if (mCom.Serial_isOpen())
                {
                    // Serial_Close runs only when the port reports itself open, so a port that is
                    // already closed goes straight to the open below.
                    mCom.Serial_Close();
                }
                // The unit is read at 115200 baud, 8 data bits, no parity, one stop bit and no
                // handshake. The 300 passed here is a port-level setting, separate from the Modbus
                // timeout set below.
                mCom.Serial_Open(com, 115200, Parity.None, 8, StopBits.One, 300, Handshake.None);

                // The RTU layer must be bound to the port before any read; every
                // Read_Holding_Registers call below goes through it.
                mRtu.Modbus_setSerial(ref mCom);
                // A read is retried up to 3 times before it comes back empty. With a 1000 ms
                // timeout, a silent unit can take several seconds per register block before the
                // load aborts.
                mRtu.nRetry = 3;
                // Only slave address 1 is queried.
                mRtu.Address = 1;
                // Address, retry count and timeout are all assigned before the first read. Nothing
                // later in the method changes them, so every block below is read with the same
                // three settings.
                mRtu.Timeout = 1000;

                // The open is confirmed by asking the port again, not by a result from
                // Serial_Open. This check is the only point where a port that failed to open is
                // caught before any read.
                if (mCom.Serial_isOpen())
                {
                    // DTR and RTS are raised only after the open is confirmed; when the open fails
                    // the method returns false without reading anything.
                    mCom.setDTR(true);
                    // Nothing later in the method lowers DTR or RTS, so both stay raised while
                    // every block below is read.
                    mCom.setRTS(true);
                }
                else return false;

                // indirizzo and dimensione are reused for every block. Each getReg_LenFromLabel
                // call overwrites both, so a read must come after its own lookup and never rely on
                // a value left by an earlier one.
                int indirizzo, dimensione = 0;

                // LETTURA DATA E ORA
                indirizzo = registri.getRegFromLabel("data_ora");
                // getRegFromLabel returns only an address, so the length of this block is the
                // fixed 4 passed here. dimensione is still 0 at this point and is not used.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 4);
                // An empty array is the only failure signal from the read. Every block below makes
                // the same check and returns at once, so a partial load stops at the first failing
                // block and never reaches the port close at the end.
                if (registro_letto.Length == 0)
                {
                    // null tells rcvModbusError that no exception lies behind this failure. The
                    // catch at the end passes the real exception instead, and every later
                    // empty-read check makes this same null call.
                    rcvModbusError(null);
                    // The progress bar is first set only after this block, so a failure here
                    // leaves it at whatever value it showed before the call.
                    return false;
                }
                // readModData gets the four raw registers and does all of the date and time
                // decoding itself. Nothing else in this method reads those registers.
                readModData(registro_letto);
                // The progress values are fixed checkpoints per section, not a count of registers
                // read.
                bar.Value = 5;

                // LETTURA IMPULSI USCITE PORTANTI
                indirizzo = registri.getRegFromLabel("DO1_pulsetime");
                // The pulse time of output 1 is one register read from the address alone, with no
                // length lookup.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The register value goes straight into the numeric control. Its range must cover
                // what the unit can hold, or the assignment throws and lands in the catch at the
                // end.
                numericUpDownDigIn1TempoComandoAl.Value = registro_letto[0];
                // This is passed the control's value just set, so it sees the value as clamped or
                // validated by the control, not the raw register.
                setTempoComando(numericUpDownDigIn1TempoComandoAl.Value, 1);

                // Output 2's pulse time is looked up and read in the same way as output 1's, with
                // its own label and a fixed length of 1.
                indirizzo = registri.getRegFromLabel("DO2_pulsetime");
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownDigIn1TempoComando2Al.Value = registro_letto[0];
                // The second argument tells setTempoComando which output the time belongs to: 2
                // here and 1 for the first output above.
                setTempoComando(numericUpDownDigIn1TempoComando2Al.Value, 2);

                // LETTURA FLAGS GSM
                indirizzo = registri.getRegFromLabel("simFlags");
                // All GSM flags fit in one register, read from the address alone.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // readModGSMFlags receives the whole one-element array and does all of the bit
                // decoding for the SIM flags.
                readModGSMFlags(registro_letto);

                // LETTURA PINCODE SIM
                registri.getReg_LenFromLabel("textPinCodeSIM", ref indirizzo, ref dimensione);
                // This is the first read that takes its length from the map. dimensione held 0
                // until the lookup just above set it, so the order of lookup and read matters
                // here.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // Every string field is read as dimensione registers and decoded with the same
                // length. Changing the length in the register map changes both the read and the
                // decode together.
                textPinCodeSIM.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                // LETTURA TIMEZONE
                indirizzo = registri.getRegFromLabel("comboOperatoreSIM");
                // Only an address is looked up for this register, so dimensione still holds the
                // PIN code's length. This read does not use it and asks for one register.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The single register read under the "comboOperatoreSIM" label is handed to
                // readModTimezone, so that label and that register hold the timezone value.
                readModTimezone(registro_letto[0]);

                // This lookup sits before the section marker, but it still directly precedes its
                // own read, so lookup and read stay paired.
                registri.getReg_LenFromLabel("txtCentroServiziSIM", ref indirizzo, ref dimensione);

                // LETTURA CENTRO SERVIZI SMS SIM
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The service centre text is decoded with the length set by the
                // txtCentroServiziSIM lookup, the same length that was used for the read.
                txtCentroServiziSIM.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                // The credit-check number gets its own lookup, so its length can differ from the
                // service centre's and is never taken from it.
                registri.getReg_LenFromLabel("txtCreditoNumSIM", ref indirizzo, ref dimensione);
                // LETTURA NUMERO VERIFICA CREDITO
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // As with every string field in this method, the same dimensione drives both the
                // read and the decode of the credit-check number.
                txtCreditoNumSIM.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                // LETTURA SMS CREDIT SIM
                registri.getReg_LenFromLabel("txtCreditSmsSIM", ref indirizzo, ref dimensione);
                // The SMS credit text follows the same steps: lookup, read with the mapped length,
                // empty check, decode.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                txtCreditSmsSIM.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                // The APN, its user name and its password are three separate string fields. Each
                // has its own lookup, so each can have a different length in the map.
                registri.getReg_LenFromLabel("txtApnGprsSIM", ref indirizzo, ref dimensione);
                // LETTURA APN GPRS
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // A failure in any of the three GPRS reads stops the load before the next field is
                // touched. Earlier GPRS fields keep the text already written.
                txtApnGprsSIM.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                registri.getReg_LenFromLabel("txtApnGprsUserSIM", ref indirizzo, ref dimensione);
                // LETTURA USERNAME GPRS
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The GPRS user name is decoded with the length from its own txtApnGprsUserSIM
                // lookup.
                txtApnGprsUserSIM.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                registri.getReg_LenFromLabel("txtApnGprsPasswordSIM", ref indirizzo, ref dimensione);
                // LETTURA PASSWORD GPRS
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The GPRS password is decoded with the length from its own lookup and goes into a
                // text box like every other string field.
                txtApnGprsPasswordSIM.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                // The coordinates lookup sets dimensione too, but the read below uses a fixed 4
                // registers, two for each float, and ignores the mapped length.
                registri.getReg_LenFromLabel("coordinate", ref indirizzo, ref dimensione);

                // LETTURA COORDINATE 
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 4);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The last argument is the scale passed to the float conversion. Here it is 1, so
                // the float goes into the control unchanged.
                EasyUtil.floatRegisterToNumeric(ref registro_letto, ref numericUpDownLatitudine, 0, 1);
                // Longitude is the second float of the same block and starts at register offset 2.
                // Latitude therefore uses offsets 0 and 1, and the two never overlap.
                EasyUtil.floatRegisterToNumeric(ref registro_letto, ref numericUpDownLongitudine, 2, 1);

                // Checkpoint 10 follows the clock, output pulse, GSM, GPRS and position settings.
                bar.Value = 10;

                // Only the address is used from this lookup; the SMTP flags are read as a single
                // register whatever length the map holds.
                registri.getReg_LenFromLabel("smtpFlags", ref indirizzo, ref dimensione);
                // LETTURA FLAGS SMTP
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // Mail support is on when bit 15 of the SMTP flags is set. For example, 0x8001
                // selects index 1 and 0x0001 selects index 0.
                if ((registro_letto[0] & 0x8000) == 0x8000)
                {
                    // Index 1 of the combo stands for mail support on and index 0 for off. No
                    // other index is ever chosen here.
                    ComboBoxEnableSupportoEmail.SelectedIndex = 1;
                }
                else
                {
                    ComboBoxEnableSupportoEmail.SelectedIndex = 0;
                }
                
                // The mail account settings run in a fixed sequence: address, SMTP server, port,
                // user and password, then POP server, port, user and password. Each field has its
                // own label.
                registri.getReg_LenFromLabel("TextBoxMailAddress", ref indirizzo, ref dimensione);
                // LETTURA INDIRIZZO EMAIL
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The mail address is decoded with the length from the TextBoxMailAddress lookup.
                TextBoxMailAddress.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                // LETTURA INDIRIZZO SMTP SERVER
                registri.getReg_LenFromLabel("TextBoxSMTPserver", ref indirizzo, ref dimensione);
                // The SMTP server name is read with the length mapped to TextBoxSMTPserver.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                TextBoxSMTPserver.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                // LETTURA PORTA SMTP SERVER
                registri.getReg_LenFromLabel("numericUpDownSMTPporta", ref indirizzo, ref dimensione);
                // Port numbers take one 16-bit register, so the lookup's length is ignored and 1
                // is read.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The SMTP port goes into the control unscaled, so the control's range must cover
                // the stored port, as with the pulse times above.
                numericUpDownSMTPporta.Value = registro_letto[0];

                // The SMTP user and password each get their own lookup, read and decode, in that
                // order.
                registri.getReg_LenFromLabel("TextBoxSMTPuser", ref indirizzo, ref dimensione);
                // LETTURA USER SMTP SERVER
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                TextBoxSMTPuser.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                registri.getReg_LenFromLabel("TextBoxSMTPpassword", ref indirizzo, ref dimensione);
                // LETTURA PASSWORD SMTP SERVER
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The SMTP password is decoded into a text box like the user name, with its own
                // mapped length.
                TextBoxSMTPpassword.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                // The POP server block is read with the length mapped to TextBoxPOPserver.
                registri.getReg_LenFromLabel("TextBoxPOPserver", ref indirizzo, ref dimensione);
                // LETTURA INDIRIZZO POP SERVER
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                TextBoxPOPserver.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                // As with the SMTP port, the length returned by this lookup is not used for the
                // POP port.
                registri.getReg_LenFromLabel("numericUpDownPOPporta", ref indirizzo, ref dimensione);
                // LETTURA PORTA POP SERVER
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The POP port is assigned unscaled, with the same range rule as the SMTP port.
                numericUpDownPOPporta.Value = registro_letto[0];

                // The POP user and password follow the same string pattern as the SMTP pair, each
                // with its own lookup.
                registri.getReg_LenFromLabel("TextBoxPOPuser", ref indirizzo, ref dimensione);
                // LETTURA USER POP SERVER
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                TextBoxPOPuser.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                registri.getReg_LenFromLabel("TextBoxPOPpassword", ref indirizzo, ref dimensione);
                // LETTURA PASSWORD POP SERVER
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                TextBoxPOPpassword.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                // Checkpoint 20 follows the mail settings.
                bar.Value = 20;

                // The FTP flags read uses the mapped length, so readModFTPFlags receives however
                // many registers the map gives comboBoxFtpAbilita.
                registri.getReg_LenFromLabel("comboBoxFtpAbilita", ref indirizzo, ref dimensione);
                // LETTURA FLAGS FTP
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // readModFTPFlags decodes the flags array. The FTP string fields and port follow,
                // each read separately.
                readModFTPFlags(registro_letto);

                // The file prefix, folder, server address, port, user and password are read in
                // that order, each with its own lookup.
                registri.getReg_LenFromLabel("textBoxPrefissoFile", ref indirizzo, ref dimensione);
                // LETTURA PREFISSO FILE
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxPrefissoFile.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                registri.getReg_LenFromLabel("textBoxCartellaFTP", ref indirizzo, ref dimensione);
                // LETTURA CARTELLA FTP
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxCartellaFTP.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                registri.getReg_LenFromLabel("textBoxFTPaddress", ref indirizzo, ref dimensione);
                // LETTURA INDIRIZZO SERVER FTP
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxFTPaddress.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                // Only the address from this lookup is used; the FTP port is read as one register,
                // like the mail ports.
                registri.getReg_LenFromLabel("numericUpDownFTPporta", ref indirizzo, ref dimensione);
                // LETTURA PORTA SERVER FTP
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The FTP port is assigned unscaled, like the SMTP and POP ports.
                numericUpDownFTPporta.Value = registro_letto[0];

                registri.getReg_LenFromLabel("textBoxFTPuser", ref indirizzo, ref dimensione);
                // LETTURA USER SERVER FTP
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxFTPuser.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                registri.getReg_LenFromLabel("textBoxFTPpassword", ref indirizzo, ref dimensione);
                // LETTURA PASSWORD SERVER FTP
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The FTP password is the last field before checkpoint 30.
                textBoxFTPpassword.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                // Checkpoint 30 follows the FTP settings.
                bar.Value = 30;

                // LETTURA RUBRICA TELEFONICA
                conf.phoneNum.Clear();
                // Both books are emptied before either loop runs, so the lists are rebuilt from
                // the unit rather than merged with earlier content. A failure inside the phone
                // loop also leaves the mail book empty.
                conf.mailAdd.Clear();
                // Only the start address is used from this lookup. The loop below walks the table
                // itself.
                registri.getReg_LenFromLabel("PhoneContact", ref indirizzo, ref dimensione);
                // end is shared by the two book loops and is set back to false before the mail
                // loop starts.
                bool end = false;
                // c is declared once outside the loop and given a new Contact on every pass.
                DataTypes.Contact c;
                // The phone book is a run of records with no count stored. Each record is a
                // 2-register group mask followed by 10 registers of text. A record whose group
                // reads as zero ends the list and is not added; the unit holds at most 20 records.
                while (!end && conf.phoneNum.Count < 20)
                {
                    // A new Contact is made for every record, including the end marker, which is
                    // never added.
                    c = new DataTypes.Contact();
                    // Each pass reads the group first and reads the text only for a live record,
                    // so an end marker costs one read instead of twelve.
                    registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                    if (registro_letto.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    // The end test uses the signed decode and the stored group uses the unsigned
                    // decode of the same two registers. Both are zero only for the same bit
                    // pattern, so the test is not affected by the sign.
                    if (EasyUtil.registroToInt32(ref registro_letto, 0) == 0)
                    {
                        // The address is not advanced for an end marker, so nothing past it is
                        // read, and the loop stops on its next test.
                        end = true;
                    }
                    else
                    {
                        // The group is kept unsigned, so a mask with bit 31 set keeps its full
                        // value in the contact.
                        c.group = EasyUtil.registroToUInt32(ref registro_letto, 0);
                        // The address moves 2 for the group and 10 for the text, 12 registers per
                        // record. For example, a table starting at 1000 holds records at 1000,
                        // 1012, 1024 and so on.
                        indirizzo += 2;
                        // The 10 text registers start right after the group pair, which is why the
                        // address was moved by 2 first.
                        registro_letto = mRtu.Read_Holding_Registers(indirizzo, 10);
                        if (registro_letto.Length == 0)
                        {
                            rcvModbusError(null);
                            return false;
                        }
                        // The contact text is decoded from exactly the 10 registers just read, the
                        // same count as the read.
                        c.contatto = EasyUtil.registroToStringa(10, ref registro_letto);
                        // After this step indirizzo points at the next record's group pair, ready
                        // for the next pass.
                        indirizzo += 10;
                        // Records are kept in the order the unit stores them.
                        conf.phoneNum.Add(c);
                    }
                }

                // LETTURA RUBRICA EMAIL
                end = false;
                // Only the start address of the mail table is used from this lookup, as for the
                // phone book.
                registri.getReg_LenFromLabel("MailContact", ref indirizzo, ref dimensione);
                DataTypes.Contact mail;
                // The mail book uses the same layout as the phone book but with 24 registers of
                // text, so records are 26 registers apart. For example, from 2000 they sit at
                // 2000, 2026, 2052.
                while (!end && conf.mailAdd.Count < 20)
                {
                    // A new Contact is made for each mail record, including the end marker, which
                    // is never added.
                    mail = new DataTypes.Contact();
                    registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                    if (registro_letto.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    // A zero group ends the mail list as well, without reading that record's 24
                    // text registers.
                    if (EasyUtil.registroToInt32(ref registro_letto, 0) == 0)
                    {
                        end = true;
                    }
                    else
                    {
                        // The mail group mask is stored unsigned, like the phone group.
                        mail.group = EasyUtil.registroToUInt32(ref registro_letto, 0);
                        indirizzo += 2;
                        // Mail text is 24 registers, where the phone book uses 10, which is why
                        // the two tables have different strides.
                        registro_letto = mRtu.Read_Holding_Registers(indirizzo, 24);
                        if (registro_letto.Length == 0)
                        {
                            rcvModbusError(null);
                            return false;
                        }
                        mail.contatto = EasyUtil.registroToStringa(24, ref registro_letto);
                        // After this step indirizzo points at the next mail record's group pair.
                        indirizzo += 24;
                        // Mail records keep the order the unit stores them in, and no more than 20
                        // are added.
                        conf.mailAdd.Add(mail);
                    }
                }

                // Checkpoint 40 follows both address books.
                bar.Value = 40;

                // Input type is forced to levels before the ring-action section, which reads this
                // selection to decide isOut.
                comboBoxTipoDigIn.SelectedIndex = (int)DataTypes.eTipoIngressi.livelli;

                // LETTURA FLAGS PESATURA COMUNE 1
                registri.getReg_LenFromLabel("pesatura_dec_1", ref indirizzo, ref dimensione);
                // The first weighing channel's flags and decimal count come from this one
                // register, read from the address alone.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The weighing flags and the decimal count share one register. The flags go to the
                // combo here, and bits 8 to 11 are taken next as the number of extra decimals.
                readModPESIFlags(ref comboBoxPesatura_abil_1, ref registro_letto);
                // For example, 0x0300 gives i = 3.
                i = (registro_letto[0] & 0xF00) >> 8;

                // The value label is looked up after the flags are decoded. i must be set before
                // the division below, so this order cannot be swapped.
                registri.getReg_LenFromLabel("pesatura_val_1", ref indirizzo, ref dimensione);
                // The weight is read as two registers that form one signed 32-bit value.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The weight is a signed 32-bit value with a fixed 4 decimals plus i more. For
                // example, a raw value of 1234567 with i = 2 divides by 10000 × 100 = 1000000 and
                // gives 1.234567.
                numericUpDownPesoVal_1.Value = EasyUtil.registroToInt32(ref registro_letto, 0) / (decimal)(10000 * EasyUtil.power(10, i));

                // LETTURA FLAGS PESATURA COMUNE 2
                registri.getReg_LenFromLabel("pesatura_dec_2", ref indirizzo, ref dimensione);
                // Channel 2 keeps channel 1's order: its flags register first, then its
                // two-register value.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // readModPESIFlags fills channel 2's own combo from the flags just read.
                readModPESIFlags(ref comboBoxPesatura_abil_2, ref registro_letto);
                // Channel 2's decimal count replaces channel 1's in i before its value is divided.
                i = (registro_letto[0] & 0xF00) >> 8;

                registri.getReg_LenFromLabel("pesatura_val_2", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // With i = 0 the divisor is 10000, so a raw 25000 shows as 2.5.
                numericUpDownPesoVal_2.Value = EasyUtil.registroToInt32(ref registro_letto, 0) / (decimal)(10000 * EasyUtil.power(10, i));

                // LETTURA FLAGS PESATURA COMUNE 3
                registri.getReg_LenFromLabel("pesatura_dec_3", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // Channel 3 uses its own combo and takes its own decimal count from its flags.
                readModPESIFlags(ref comboBoxPesatura_abil_3, ref registro_letto);
                i = (registro_letto[0] & 0xF00) >> 8;

                registri.getReg_LenFromLabel("pesatura_val_3", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // A negative raw value keeps its sign through the signed decode. For example,
                // -12345 with i = 1 divides by 100000 and shows as -0.12345.
                numericUpDownPesoVal_3.Value = EasyUtil.registroToInt32(ref registro_letto, 0) / (decimal)(10000 * EasyUtil.power(10, i));

                // LETTURA FLAGS PESATURA COMUNE 4
                registri.getReg_LenFromLabel("pesatura_dec_4", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // Channel 4's flags are decoded the same way into its own combo.
                readModPESIFlags(ref comboBoxPesatura_abil_4, ref registro_letto);
                i = (registro_letto[0] & 0xF00) >> 8;
                // The lookup for channel 4's value comes directly after its decimal count is
                // taken, so i holds channel 4's count for the division.
                registri.getReg_LenFromLabel("pesatura_val_4", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // Channel 4 ends the weighing section.
                numericUpDownPesoVal_4.Value = EasyUtil.registroToInt32(ref registro_letto, 0) / (decimal)(10000 * EasyUtil.power(10, i));

                // Checkpoint 50 follows the four weighing channels.
                bar.Value = 50;
                // LETTURA AZIONI SU CHIAMATA
                bool isOut = false;
                // isOut tells findActionCode and readComandiVeloci which action table applies. It
                // is computed once from the input type and reused for both.
                if (comboBoxTipoDigIn.SelectedIndex == (int)DataTypes.eTipoIngressi.livelli) isOut = true;

                // The ring action is one 32-bit word read from two registers.
                registri.getReg_LenFromLabel("ring_action", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // One 32-bit action word is decoded three times. Each combo looks for its own code
                // among the choices in its own table: outputs 1, outputs 2 and miscellaneous.
                uint action = EasyUtil.registroToUInt32(ref registro_letto, 0);
                conf.findActionCode(ref comboBoxRingCommand1, action, isOut, ref conf.azioniOut1);
                conf.findActionCode(ref comboBoxRingCommand2, action, isOut, ref conf.azioniOut2);
                conf.findActionCode(ref comboBoxRingCommand3, action, isOut, ref conf.azioniMisc);

                // Ring handling shows as disabled only when all three commands are at diseccita.
                // Any other choice in any of them shows it as enabled.
                if ((comboBoxRingCommand1.SelectedIndex == (int)DataTypes.eAzioniOut.diseccita) && (comboBoxRingCommand2.SelectedIndex == (int)DataTypes.eAzioniOut.diseccita) && (comboBoxRingCommand3.SelectedIndex == (int)DataTypes.eAzioniOut.diseccita))
                    comboBoxEnableRing.SelectedIndex = 0;
                else
                    comboBoxEnableRing.SelectedIndex = 1;

                // LETTURA DURATA ACK
                registri.getReg_LenFromLabel("ring_durata", ref indirizzo, ref dimensione);
                // The acknowledgement duration is one register, shown unscaled.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownDurataAck.Value = registro_letto[0];

                // Only the address is used from this lookup; the fast command block length is
                // fixed at 32.
                registri.getReg_LenFromLabel("comandi_fast", ref indirizzo, ref dimensione);
                // The fast command block is a fixed 32 registers. Its layout is known only to
                // readComandiVeloci.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 32);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The same isOut computed for the ring commands is passed here, so both sections
                // decode against the same action table.
                readComandiVeloci(ref registro_letto, isOut);

                registri.getReg_LenFromLabel("comandi_statusMsg", ref indirizzo, ref dimensione);
                // The status message register is read from the address alone, as one register.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The status message setting is the high byte of the register. For example, 0x0200
                // selects index 2, and the low byte is ignored.
                comboBoxStatusCfg.SelectedIndex = (registro_letto[0] & 0xFF00) >> 8;

                // Lettura stringhe primo blocco comandi utente
                string[] stringhe = new string[16];
                // There are 16 custom command labels, found by name "label_0_comandi_fast" to
                // "label_15_comandi_fast", each read as 8 registers of text whatever length the
                // lookup returns.
                for (i = 0; i < 16; ++i)
                {
                    // The label name is built from the loop index, so i = 3 looks up
                    // "label_3_comandi_fast".
                    registri.getReg_LenFromLabel("label_" + i.ToString() + "_comandi_fast", ref indirizzo, ref dimensione);
                    registro_letto = mRtu.Read_Holding_Registers(indirizzo, 8);
                    if (registro_letto.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    // Each label is decoded from the 8 registers just read, matching the fixed
                    // read length rather than the mapped one.
                    stringhe[i] = EasyUtil.registroToStringa(8, ref registro_letto);
                }
                // The labels are applied together after all 16 are read, so a failure partway
                // applies none of them.
                readStringheCustom(stringhe);

                //Lettura flag ingressi analogici ingresso 1
                registri.getReg_LenFromLabel("AI1_flags", ref indirizzo, ref dimensione);
                // Analog input 1's configuration starts with its single flags register. That
                // register also sets the divisor used later by the scale and threshold values.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }

                // Bit 0 selects the input type, as noted inline.
                ComboBoxInAn1Tipo.SelectedIndex = registro_letto[0] & 0x01;//0 - 4-20mA  1 - 0-10V    

                // Bit 1 turns the moving average on and bits 2 and 3 choose its size. The combo
                // index is that size plus 1, so index 0 always means off. For example, 0x000A
                // gives (0x8 >> 2) + 1 = 3.
                if ((registro_letto[0] & 0x0002) == 0x0002) comboBoxInAn1MediaMobile.SelectedIndex = ((registro_letto[0] & 0x000c) >> 2) + 1;
                else comboBoxInAn1MediaMobile.SelectedIndex = 0;

                // Bit 15 turns scaling on.
                tmpAbilitaScala = (registro_letto[0] & 0x8000) >> 15;
                // After the shift tmpAbilitaScala is only 0 or 1, so the else branch covers
                // exactly the case of a cleared bit 15.
                if (tmpAbilitaScala == 1)
                {
                    comboBoxAbilitaScalaturaAnIn1.SelectedIndex = 1;
                }
                else
                {
                    comboBoxAbilitaScalaturaAnIn1.SelectedIndex = 0;
                }

                // Bits 8 and 9 give 0 to 3 decimals for the engineering values. The divisor
                // computed next is therefore 1, 10, 100 or 1000.
                NumericUpDownInAn1FondoScalaTecnico1Decimali.Value = ((registro_letto[0] & 0x300) >> 8);
                // The divisor is taken from the control after assignment, so it matches what the
                // control accepted.
                int divisore = EasyUtil.power(10, (int)NumericUpDownInAn1FondoScalaTecnico1Decimali.Value);

                // Lettura ritardo episodio allarme
                registri.getReg_LenFromLabel("anin1delay", ref indirizzo, ref dimensione);
                // The alarm delay is one register. It is read after the decimals are known, but it
                // does not use them.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The delay is stored in tenths. For example, 25 shows as 2.5.
                numericUpDownAnIn1DelayAlarm.Value = (decimal)registro_letto[0] / 10;

                // Lettura configurazione scala ingressi analogici
                registri.getReg_LenFromLabel("anin1startscala", ref indirizzo, ref dimensione);
                // The four registers are electrical start, engineering start, electrical end and
                // engineering end, in the order they are assigned below.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 4);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }

                // The scale registers are signed 16-bit, so each is cast to short before dividing.
                // The electrical ends use a fixed 1000. For example, 4000 shows as 4.000 and
                // 0xFFFF shows as -0.001.
                NumericUpDownInAn1FondoScala1.Value = (decimal)((short)registro_letto[0]) / (decimal)1000.0;
                // The engineering ends use the decimals read above. For example, 1234 with 2
                // decimals shows as 12.34.
                NumericUpDownInAn1FondoScalaTecnico1.Value = (decimal)((short)registro_letto[1]) / (decimal)divisore;
                // The second electrical end uses the same fixed 1000, so a stored 20000 shows as
                // 20.000.
                NumericUpDownInAn1FondoScala2.Value = (decimal)((short)registro_letto[2]) / (decimal)1000.0;
                // The second engineering end uses the same divisor as the first, so both
                // engineering ends share the decimals taken from the flags.
                NumericUpDownInAn1FondoScalaTecnico2.Value = (decimal)((short)registro_letto[3]) / (decimal)divisore;

                /**********************************************************
                 * Lettura soglie allarme ingresso analogico
                 **********************************************************/
                registri.getReg_LenFromLabel("anin1soglie", ref indirizzo, ref dimensione);
                // The six threshold registers are in the order max, min, hysteresis max, high,
                // low, hysteresis high. All are signed and share the same divisor as the scale.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 6);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // With 1 decimal, a stored 855 shows as 85.5 in the maximum threshold.
                NumericUpDownInAn1SogliaAlMax.Value = (decimal)((short)registro_letto[0]) / (decimal)divisore;
                NumericUpDownInAn1SogliaAlMin.Value = (decimal)((short)registro_letto[1]) / (decimal)divisore;
                NumericUpDownInAn1IsteresiAlMax.Value = (decimal)((short)registro_letto[2]) / (decimal)divisore;
                NumericUpDownInAn1SogliaAlHigh.Value = (decimal)((short)registro_letto[3]) / (decimal)divisore;
                NumericUpDownInAn1SogliaAlLow.Value = (decimal)((short)registro_letto[4]) / (decimal)divisore;
                // Hysteresis values use the same signed decode, so a stored negative value shows
                // as negative.
                NumericUpDownInAn1IsteresiAlHigh.Value = (decimal)((short)registro_letto[5]) / (decimal)divisore;

                /**********************************************************
                 * Lettura flag eventi allarme ingresso analogico
                 **********************************************************/
                registri.getReg_LenFromLabel("flag_AnIn1AlHigh", ref indirizzo, ref dimensione);
                // Each analog alarm uses the same five-part set: event flags, first operator
                // block, re-arm time, message text, and group mask. The return message and its
                // enable bit follow.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // readFlagEventoAllarme gets both flag registers and sets the High alarm's enable
                // combo and its SMS, mail and command check boxes.
                readFlagEventoAllarme(ref ComboBoxInAn1EnableAlHigh, ref CheckBoxInAn1InvioSmsAlHigh, ref CheckBoxInAn1InvioMailAlHigh, ref CheckBoxComandoInAn1AlHigh, ref registro_letto);


                // The operator block takes its length from the map, so its size follows the
                // register map and is not fixed here.
                registri.getReg_LenFromLabel("operatore_1_AnIn1AlHigh", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The operator block updates the same enable combo and check boxes that the flags
                // read just set, plus the three commands and the re-arm combo. It must run after
                // readFlagEventoAllarme.
                readOperatoreEvento(ref ComboBoxInAn1EnableAlHigh, ref CheckBoxInAn1InvioSmsAlHigh, ref CheckBoxInAn1InvioMailAlHigh, ref CheckBoxComandoInAn1AlHigh, ref ComboBoxInAn1ComandoAlHigh, ref ComboBoxInAn1Comando2AlHigh, ref ComboBoxInAn1Comando3AlHigh, ref registro_letto,ref comboBoxInAn1RiarmoAlHigh);

                registri.getReg_LenFromLabel("riarmo_AnIn1AlHigh", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The High alarm's re-arm time is one register, shown unscaled.
                NumericUpDownInAn1RiarmoAlHigh.Value = registro_letto[0];

                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // Messages are fixed-size slots of dimensione registers in one table, so slot n
                // starts at base + n × dimensione. For example, slot 5 with 20-register slots
                // starts at base + 100.
                indirizzo += (this.MSG_AnIn1High * dimensione); // salta fino al messaggio
                // dimensione is both the slot size used for the offset and the length of the read
                // and the decode.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                TextBoxInAn1TestoAlHigh.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                // Group masks are 32 bits across 2 registers and are stored in conf, not in a
                // control.
                registri.getReg_LenFromLabel("group_AnIn1AlHigh", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.AnIn1High keeps the mask read from group_AnIn1AlHigh, and no control shows
                // it here.
                conf.AnIn1High = EasyUtil.registroToUInt32(ref registro_letto, 0);

                // messaggi is looked up again because the group lookup just above replaced both
                // indirizzo and dimensione.
                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // The return message is always the slot right after the alarm's own slot.
                indirizzo += ((this.MSG_AnIn1High + 1) * dimensione); // salta fino al messaggio di rientro successivo al corrente
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxRientroInAn1High.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                // The second operator block is read here only for its return enable bit.
                registri.getReg_LenFromLabel("operatore_2_AnIn1High", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The return message is enabled by bit 7 of the first register of the second
                // operator block.
                if ((registro_letto[0] & 0x80) == 0x80) checkBoxRientroInAn1High.Checked = true;
                else checkBoxRientroInAn1High.Checked = false;


                // The Low alarm repeats the High alarm's steps with its own labels, controls,
                // message slot and conf field.
                registri.getReg_LenFromLabel("flag_AnIn1AlLow", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readFlagEventoAllarme(ref ComboBoxInAn1EnableAlLow, ref CheckBoxInAn1InvioSmsAlLow, ref CheckBoxInAn1InvioMailAlLow, ref CheckBoxComandoInAn1AlLow, ref registro_letto);

                registri.getReg_LenFromLabel("operatore_1_AnIn1AlLow", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // As for the High alarm, this operator block must come after the Low alarm's flags
                // read, because it updates the same controls.
                readOperatoreEvento(ref ComboBoxInAn1EnableAlLow, ref CheckBoxInAn1InvioSmsAlLow, ref CheckBoxInAn1InvioMailAlLow, ref CheckBoxComandoInAn1AlLow, ref ComboBoxInAn1ComandoAlLow, ref ComboBoxInAn1Comando2AlLow, ref ComboBoxInAn1Comando3AlLow, ref registro_letto, ref comboBoxInAn1RiarmoAlLow);

                registri.getReg_LenFromLabel("riarmo_AnIn1AlLow", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The Low alarm's re-arm time is one register, shown unscaled.
                NumericUpDownInAn1RiarmoAlLow.Value = registro_letto[0];

                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // The Low alarm text sits at slot MSG_AnIn1Low from the messaggi base.
                indirizzo += (this.MSG_AnIn1Low * dimensione); // salta fino al messaggio
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                TextBoxInAn1TestoAlLow.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                registri.getReg_LenFromLabel("group_AnIn1AlLow", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.AnIn1Low keeps the mask read from group_AnIn1AlLow.
                conf.AnIn1Low = EasyUtil.registroToUInt32(ref registro_letto, 0);

                // messaggi is looked up again because the group lookup changed indirizzo.
                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // The Low alarm's return text is one slot past MSG_AnIn1Low.
                indirizzo += ((this.MSG_AnIn1Low + 1) * dimensione); // salta fino al messaggio di rientro successivo al corrente
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxRientroInAn1Low.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                registri.getReg_LenFromLabel("operatore_2_AnIn1Low", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // Bit 7 of the Low alarm's second operator block sets its return check box. For
                // example, 0x0080 checks it and 0x007F clears it.
                if ((registro_letto[0] & 0x80) == 0x80) checkBoxRientroInAn1Low.Checked = true;
                else checkBoxRientroInAn1Low.Checked = false;


                // The Max alarm follows the same steps, using the labels that end in AlMax.
                registri.getReg_LenFromLabel("flag_AnIn1AlMax", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readFlagEventoAllarme(ref ComboBoxInAn1EnableAlMax, ref CheckBoxInAn1InvioSmsAlMax, ref CheckBoxInAn1InvioMailAlMax, ref CheckBoxComandoInAn1AlMax, ref registro_letto);

                registri.getReg_LenFromLabel("operatore_1_AnIn1AlMax", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The Max alarm's ninth argument is its own re-arm combo.
                readOperatoreEvento(ref ComboBoxInAn1EnableAlMax, ref CheckBoxInAn1InvioSmsAlMax, ref CheckBoxInAn1InvioMailAlMax, ref CheckBoxComandoInAn1AlMax, ref ComboBoxInAn1ComandoAlMax, ref ComboBoxInAn1Comando2AlMax, ref ComboBoxInAn1Comando3AlMax, ref registro_letto, ref comboBoxInAn1RiarmoAlMax);

                registri.getReg_LenFromLabel("riarmo_AnIn1AlMax", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                NumericUpDownInAn1RiarmoAlMax.Value = registro_letto[0];

                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // The Max alarm text slot is MSG_AnIn1Max.
                indirizzo += (this.MSG_AnIn1Max * dimensione); // salta fino al messaggio
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                TextBoxInAn1TestoAlMax.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                registri.getReg_LenFromLabel("group_AnIn1AlMax", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.AnIn1Max keeps the Max alarm's group mask.
                conf.AnIn1Max = EasyUtil.registroToUInt32(ref registro_letto, 0);

                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // The Max return text is the slot after MSG_AnIn1Max.
                indirizzo += ((this.MSG_AnIn1Max + 1) * dimensione); // salta fino al messaggio di rientro successivo al corrente
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxRientroInAn1Max.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                registri.getReg_LenFromLabel("operatore_2_AnIn1Max", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The Max alarm's return check box follows bit 7 of its second operator block.
                if ((registro_letto[0] & 0x80) == 0x80) checkBoxRientroInAn1Max.Checked = true;
                else checkBoxRientroInAn1Max.Checked = false;



                // The Min alarm is the last of input 1's four alarms and uses the labels that end
                // in AlMin.
                registri.getReg_LenFromLabel("flag_AnIn1AlMin", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readFlagEventoAllarme(ref ComboBoxInAn1EnableAlMin, ref CheckBoxInAn1InvioSmsAlMin, ref CheckBoxInAn1InvioMailAlMin, ref CheckBoxComandoInAn1AlMin, ref registro_letto);

                registri.getReg_LenFromLabel("operatore_1_AnIn1AlMin", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The Min operator block sets the Min enable combo, its check boxes, its three
                // commands and its re-arm combo.
                readOperatoreEvento(ref ComboBoxInAn1EnableAlMin, ref CheckBoxInAn1InvioSmsAlMin, ref CheckBoxInAn1InvioMailAlMin, ref CheckBoxComandoInAn1AlMin, ref ComboBoxInAn1ComandoAlMin, ref ComboBoxInAn1Comando2AlMin, ref ComboBoxInAn1Comando3AlMin, ref registro_letto, ref comboBoxInAn1RiarmoAlMin);

                registri.getReg_LenFromLabel("riarmo_AnIn1AlMin", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                NumericUpDownInAn1RiarmoAlMin.Value = registro_letto[0];

                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // The Min alarm text slot is MSG_AnIn1Min.
                indirizzo += (this.MSG_AnIn1Min * dimensione); // salta fino al messaggio
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                TextBoxInAn1TestoAlMin.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                registri.getReg_LenFromLabel("group_AnIn1AlMin", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.AnIn1Min keeps the Min alarm's group mask.
                conf.AnIn1Min = EasyUtil.registroToUInt32(ref registro_letto, 0);

                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // The Min return text is the slot after MSG_AnIn1Min.
                indirizzo += ((this.MSG_AnIn1Min + 1) * dimensione); // salta fino al messaggio di rientro successivo al corrente
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxRientroInAn1Min.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                registri.getReg_LenFromLabel("operatore_2_AnIn1Min", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The Min alarm's return check box follows bit 7 of its second operator block.
                if ((registro_letto[0] & 0x80) == 0x80) checkBoxRientroInAn1Min.Checked = true;
                else checkBoxRientroInAn1Min.Checked = false;

                // Checkpoint 55 closes analog input 1.
                bar.Value = 55;

                //Lettura flag configurazione ingresso analogico n.2
                registri.getReg_LenFromLabel("AI2_flags", ref indirizzo, ref dimensione);
                // Analog input 2's flags register is decoded with the same layout as input 1's.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }

                ComboBoxInAn2Tipo.SelectedIndex = registro_letto[0] & 0x01;//0 - 4-20mA  1 - 0-10V    

                // For example, 0x0006 has bit 1 set and size bits 01, which gives index 2.
                if ((registro_letto[0] & 0x0002) == 0x0002) comboBoxInAn2MediaMobile.SelectedIndex = ((registro_letto[0] & 0x000c) >> 2) + 1;
                else comboBoxInAn2MediaMobile.SelectedIndex = 0;

                // For example, 0x8000 gives 1 and turns scaling on, while 0x7FFF gives 0.
                tmpAbilitaScala = (registro_letto[0] & 0x8000) >> 15;
                if (tmpAbilitaScala == 1)
                {
                    comboBoxAbilitaScalaturaAnIn2.SelectedIndex = 1;
                }
                else
                {
                    comboBoxAbilitaScalaturaAnIn2.SelectedIndex = 0;
                }
                // Input 2 uses the same bit layout as input 1: bit 0 type, bits 1 to 3 averaging,
                // bits 8 and 9 decimals, bit 15 scaling.
                NumericUpDownInAn2FondoScalaTecnico1Decimali.Value = ((registro_letto[0] & 0x300) >> 8);
                // divisore is recomputed here, so all of input 2's values below use input 2's
                // decimals and none of input 1's.
                divisore = EasyUtil.power(10, (int)NumericUpDownInAn2FondoScalaTecnico1Decimali.Value);

                // Lettura ritardo episodio allarme
                registri.getReg_LenFromLabel("anin2delay", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // Input 2's delay is stored in tenths, like input 1's.
                numericUpDownAnIn2DelayAlarm.Value = (decimal)registro_letto[0] / 10;

                // Lettura configurazione scala ingresso analogico n.2
                registri.getReg_LenFromLabel("anin2startscala", ref indirizzo, ref dimensione);
                // Input 2's scale block has the same four-register order as input 1's.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 4);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }

                // The electrical ends keep the fixed 1000 whatever decimals input 2 uses.
                NumericUpDownInAn2FondoScala1.Value = (decimal)((short)registro_letto[0]) / (decimal)1000.0;
                // With 0 decimals the divisor is 1, so the engineering value shows as stored.
                NumericUpDownInAn2FondoScalaTecnico1.Value = (decimal)((short)registro_letto[1]) / (decimal)divisore;
                NumericUpDownInAn2FondoScala2.Value = (decimal)((short)registro_letto[2]) / (decimal)1000.0;
                NumericUpDownInAn2FondoScalaTecnico2.Value = (decimal)((short)registro_letto[3]) / (decimal)divisore;

                /**********************************************************
                 * Lettura soglie allarme ingresso analogico n.2
                 **********************************************************/
                registri.getReg_LenFromLabel("anin2soglie", ref indirizzo, ref dimensione);
                // Input 2's thresholds come in the same six-register order as input 1's.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 6);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // Each threshold uses input 2's divisor. For example, 1500 with 2 decimals shows
                // as 15.00.
                NumericUpDownInAn2SogliaAlMax.Value = (decimal)((short)registro_letto[0]) / (decimal)divisore;
                NumericUpDownInAn2SogliaAlMin.Value = (decimal)((short)registro_letto[1]) / (decimal)divisore;
                NumericUpDownInAn2IsteresiAlMax.Value = (decimal)((short)registro_letto[2]) / (decimal)divisore;
                NumericUpDownInAn2SogliaAlHigh.Value = (decimal)((short)registro_letto[3]) / (decimal)divisore;
                NumericUpDownInAn2SogliaAlLow.Value = (decimal)((short)registro_letto[4]) / (decimal)divisore;
                NumericUpDownInAn2IsteresiAlHigh.Value = (decimal)((short)registro_letto[5]) / (decimal)divisore;

                /**********************************************************
                 * Lettura flag eventi allarme ingresso analogico n.2
                 **********************************************************/
                registri.getReg_LenFromLabel("flag_AnIn2AlHigh", ref indirizzo, ref dimensione);
                // Input 2's High alarm repeats input 1's sequence with the labels that end in
                // AnIn2AlHigh.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readFlagEventoAllarme(ref ComboBoxInAn2EnableAlHigh, ref CheckBoxInAn2InvioSmsAlHigh, ref CheckBoxInAn2InvioMailAlHigh, ref CheckBoxComandoInAn2AlHigh, ref registro_letto);

                registri.getReg_LenFromLabel("operatore_1_AnIn2AlHigh", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // This operator block comes after the flags read, so it works on the controls the
                // flags have just set.
                readOperatoreEvento(ref ComboBoxInAn2EnableAlHigh, ref CheckBoxInAn2InvioSmsAlHigh, ref CheckBoxInAn2InvioMailAlHigh, ref CheckBoxComandoInAn2AlHigh, ref ComboBoxInAn2ComandoAlHigh, ref ComboBoxInAn2Comando2AlHigh, ref ComboBoxInAn2Comando3AlHigh, ref registro_letto, ref comboBoxInAn2RiarmoAlHigh);

                registri.getReg_LenFromLabel("riarmo_AnIn2AlHigh", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                NumericUpDownInAn2RiarmoAlHigh.Value = registro_letto[0];

                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // Input 2's High text slot is MSG_AnIn2High.
                indirizzo += (this.MSG_AnIn2High * dimensione); // salta fino al messaggio
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                TextBoxInAn2TestoAlHigh.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                registri.getReg_LenFromLabel("group_AnIn2AlHigh", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.AnIn2High keeps this alarm's group mask.
                conf.AnIn2High = EasyUtil.registroToUInt32(ref registro_letto, 0);

                // messaggi is looked up again after the group lookup overwrote indirizzo.
                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // The return text is the slot after MSG_AnIn2High.
                indirizzo += ((this.MSG_AnIn2High + 1) * dimensione); // salta fino al messaggio di rientro successivo al corrente
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxRientroInAn2High.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                registri.getReg_LenFromLabel("operatore_2_AnIn2High", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // Bit 7 of the second operator block sets input 2's High return check box.
                if ((registro_letto[0] & 0x80) == 0x80) checkBoxRientroInAn2High.Checked = true;
                else checkBoxRientroInAn2High.Checked = false;


                // Input 2's Low alarm uses the labels that end in AnIn2AlLow.
                registri.getReg_LenFromLabel("flag_AnIn2AlLow", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readFlagEventoAllarme(ref ComboBoxInAn2EnableAlLow, ref CheckBoxInAn2InvioSmsAlLow, ref CheckBoxInAn2InvioMailAlLow, ref CheckBoxComandoInAn2AlLow, ref registro_letto);

                registri.getReg_LenFromLabel("operatore_1_AnIn2AlLow", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readOperatoreEvento(ref ComboBoxInAn2EnableAlLow, ref CheckBoxInAn2InvioSmsAlLow, ref CheckBoxInAn2InvioMailAlLow, ref CheckBoxComandoInAn2AlLow, ref ComboBoxInAn2ComandoAlLow, ref ComboBoxInAn2Comando2AlLow, ref ComboBoxInAn2Comando3AlLow, ref registro_letto, ref comboBoxInAn2RiarmoAlLow);

                registri.getReg_LenFromLabel("riarmo_AnIn2AlLow", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                NumericUpDownInAn2RiarmoAlLow.Value = registro_letto[0];

                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // Input 2's Low text slot is MSG_AnIn2Low.
                indirizzo += (this.MSG_AnIn2Low * dimensione); // salta fino al messaggio
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                TextBoxInAn2TestoAlLow.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                registri.getReg_LenFromLabel("group_AnIn2AlLow", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.AnIn2Low keeps this alarm's group mask.
                conf.AnIn2Low = EasyUtil.registroToUInt32(ref registro_letto, 0);

                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // The return text is the slot after MSG_AnIn2Low.
                indirizzo += ((this.MSG_AnIn2Low + 1) * dimensione); // salta fino al messaggio di rientro successivo al corrente
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxRientroInAn2Low.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                registri.getReg_LenFromLabel("operatore_2_AnIn2Low", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The Low return check box follows bit 7 of the second operator block.
                if ((registro_letto[0] & 0x80) == 0x80) checkBoxRientroInAn2Low.Checked = true;
                else checkBoxRientroInAn2Low.Checked = false;


                // Input 2's Max alarm uses the labels that end in AnIn2AlMax.
                registri.getReg_LenFromLabel("flag_AnIn2AlMax", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readFlagEventoAllarme(ref ComboBoxInAn2EnableAlMax, ref CheckBoxInAn2InvioSmsAlMax, ref CheckBoxInAn2InvioMailAlMax, ref CheckBoxComandoInAn2AlMax, ref registro_letto);

                registri.getReg_LenFromLabel("operatore_1_AnIn2AlMax", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readOperatoreEvento(ref ComboBoxInAn2EnableAlMax, ref CheckBoxInAn2InvioSmsAlMax, ref CheckBoxInAn2InvioMailAlMax, ref CheckBoxComandoInAn2AlMax, ref ComboBoxInAn2ComandoAlMax, ref ComboBoxInAn2Comando2AlMax, ref ComboBoxInAn2Comando3AlMax, ref registro_letto, ref comboBoxInAn2RiarmoAlMax);

                registri.getReg_LenFromLabel("riarmo_AnIn2AlMax", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                NumericUpDownInAn2RiarmoAlMax.Value = registro_letto[0];

                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // Input 2's Max text slot is MSG_AnIn2Max.
                indirizzo += (this.MSG_AnIn2Max * dimensione); // salta fino al messaggio
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                TextBoxInAn2TestoAlMax.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                registri.getReg_LenFromLabel("group_AnIn2AlMax", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.AnIn2Max keeps this alarm's group mask.
                conf.AnIn2Max = EasyUtil.registroToUInt32(ref registro_letto, 0);

                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // The return text is the slot after MSG_AnIn2Max.
                indirizzo += ((this.MSG_AnIn2Max + 1) * dimensione); // salta fino al messaggio di rientro successivo al corrente
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxRientroInAn2Max.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                registri.getReg_LenFromLabel("operatore_2_AnIn2Max", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                if ((registro_letto[0] & 0x80) == 0x80) checkBoxRientroInAn2Max.Checked = true;
                else checkBoxRientroInAn2Max.Checked = false;


                // Input 2's Min alarm uses the labels that end in AnIn2AlMin.
                registri.getReg_LenFromLabel("flag_AnIn2AlMin", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readFlagEventoAllarme(ref ComboBoxInAn2EnableAlMin, ref CheckBoxInAn2InvioSmsAlMin, ref CheckBoxInAn2InvioMailAlMin, ref CheckBoxComandoInAn2AlMin, ref registro_letto);

                registri.getReg_LenFromLabel("operatore_1_AnIn2AlMin", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readOperatoreEvento(ref ComboBoxInAn2EnableAlMin, ref CheckBoxInAn2InvioSmsAlMin, ref CheckBoxInAn2InvioMailAlMin, ref CheckBoxComandoInAn2AlMin, ref ComboBoxInAn2ComandoAlMin, ref ComboBoxInAn2Comando2AlMin, ref ComboBoxInAn2Comando3AlMin, ref registro_letto, ref comboBoxInAn2RiarmoAlMin);

                registri.getReg_LenFromLabel("riarmo_AnIn2AlMin", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                NumericUpDownInAn2RiarmoAlMin.Value = registro_letto[0];

                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // Input 2's Min text slot is MSG_AnIn2Min.
                indirizzo += (this.MSG_AnIn2Min * dimensione); // salta fino al messaggio
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                TextBoxInAn2TestoAlMin.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                registri.getReg_LenFromLabel("group_AnIn2AlMin", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.AnIn2Min keeps this alarm's group mask.
                conf.AnIn2Min = EasyUtil.registroToUInt32(ref registro_letto, 0);

                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // The return text is the slot after MSG_AnIn2Min.
                indirizzo += ((this.MSG_AnIn2Min + 1) * dimensione); // salta fino al messaggio di rientro successivo al corrente
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxRientroInAn2Min.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                registri.getReg_LenFromLabel("operatore_2_AnIn2Min", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The last of input 2's return check boxes follows bit 7, like the others.
                if ((registro_letto[0] & 0x80) == 0x80) checkBoxRientroInAn2Min.Checked = true;
                else checkBoxRientroInAn2Min.Checked = false;

                // Checkpoint 60 closes analog input 2.
                bar.Value = 60;

                // flag_temp carries a register from one read to a later one. Each digital input's
                // flags must be read before the condition register that is combined with them.
                int flag_temp;

                // LETTURA FLAGS ALLARME DIG_IN 1
                registri.getReg_LenFromLabel("DI1_flags", ref indirizzo, ref dimensione);
                // Digital input 1 starts with its flags register, whose value is needed later in
                // this section.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The input's flags register is kept aside here. The operator read in between
                // overwrites registro_letto.
                flag_temp = registro_letto[0];

                //  LETTURA ABILITAZIONE RIENTRO ALLARME DIG_IN 1
                registri.getReg_LenFromLabel("operatore_2_DigIn1Al", ref indirizzo, ref dimensione);
                // The second operator block comes before the condition read, and only its bit 7 is
                // used.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // For digital inputs the return enable is a combo set to index 1 when bit 7 is
                // set, where the analog alarms use a check box.
                if ((registro_letto[0] & 0x80) == 0x80) comboBoxDigIn1EnablRientro.SelectedIndex = 1;
                else comboBoxDigIn1EnablRientro.SelectedIndex = 0;

                // LETTURA FLAGS CONDIZIONI DIG_IN 1
                registri.getReg_LenFromLabel("condizione_DigIn1Al", ref indirizzo, ref dimensione);
                // The condition is a single register, so the array starts with one element before
                // it is grown.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The one-register condition read is grown to two so readFlagsDigitalIn gets the
                // condition at index 0 and the input flags at index 1. The second slot is always
                // overwritten on the next line, whatever redim fills it with.
                EasyUtil.redim(ref registro_letto, 2, false);
                // Index 1 now holds the input flags saved before the operator read.
                registro_letto[1] = flag_temp;
                // readFlagsDigitalIn sets the alarm type combo from the condition and the flags
                // together.
                readFlagsDigitalIn(ref comboBoxDigIn1TipoAl, registro_letto);

                // LETTURA CONFIGURAZIONE INGRESSO BASICO - COMBOBOXES E CHECKBOXES - DIG_IN 1
                registri.getReg_LenFromLabel("flag_DigIn1Al", ref indirizzo, ref dimensione);
                // The basic input's event flags are two registers.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readFlagEventoAllarme(ref comboBoxDigIn1EnableAl, ref checkBoxDigIn1InviaSmsAl, ref checkBoxDigIn1InviaMailAl, ref checkBoxDigIn1EseguiComandoAl, ref registro_letto);

                // LETTURA CONFIGURAZIONE INGRESSO BASICO - OPERATORE - DIG_IN 1
                registri.getReg_LenFromLabel("operatore_1_DigIn1Al", ref indirizzo, ref dimensione);
                // The operator block takes its length from the map.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // For digital inputs the last argument is the inhibit combo, where analog alarms
                // pass the re-arm combo.
                readOperatoreEvento(ref comboBoxDigIn1EnableAl, ref checkBoxDigIn1InviaSmsAl, ref checkBoxDigIn1InviaMailAl, ref checkBoxDigIn1EseguiComandoAl, ref comboBoxDigIn1ComandoAl, ref comboBoxDigIn1Comando2Al, ref comboBoxDigIn1Comando3Al, ref registro_letto, ref comboBoxDigIn1InibAl);

                // LETTURA CONFIGURAZIONE INGRESSO - RIARMO ALLARME - DIG_IN 1
                registri.getReg_LenFromLabel("riarmo_DigIn1Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The re-arm register fills the inhibit control unscaled.
                numericUpDownDigIn1InibAl.Value = registro_letto[0];

                // LETTURA CONFIGURAZIONE INGRESSO - TESTO - DIG_IN 1
                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // Input 1's alarm text slot is MSG_DigIn1, counted from the messaggi base.
                indirizzo += this.MSG_DigIn1 * dimensione; // salta fino al messaggio
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxDigIn1TestoAl.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                // LETTURA CONFIGURAZIONE INGRESSO - GRUPPI ABILITATI - DIG_IN 1
                registri.getReg_LenFromLabel("group_DigIn1Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.DigIn1 keeps the group mask of digital input 1.
                conf.DigIn1 = EasyUtil.registroToUInt32(ref registro_letto, 0);

                //  LETTURA FILTRO ALLARME DIG_IN 1
                registri.getReg_LenFromLabel("DigIn1Delay", ref indirizzo, ref dimensione);
                // The filter time is one register.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The filter time is stored in tenths. For example, 15 shows as 1.5.
                numericUpDownDigIn1FiltroAl.Value = (decimal)registro_letto[0] / 10;

                // LETTURA CONFIGURAZIONE INGRESSO - TESTO RIENTRO - DIG_IN 1
                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // As for the analog alarms, the return text is the slot after the alarm text.
                indirizzo += (this.MSG_DigIn1 + 1) * dimensione; // salta fino al messaggio di rientro successivo al corrente
                // The return text is read with the same slot length as the alarm text.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxDigIn1TestoRientro.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                // LETTURA FLAGS ALLARME DIG_IN 2
                registri.getReg_LenFromLabel("DI2_flags", ref indirizzo, ref dimensione);
                // Digital input 2 repeats input 1's order: flags saved, return enable, condition,
                // event flags, operator, re-arm, text, group, filter and return text.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // flag_temp now holds input 2's flags in place of input 1's.
                flag_temp = registro_letto[0];

                //  LETTURA ABILITAZIONE RIENTRO ALLARME DIG_IN 2
                registri.getReg_LenFromLabel("operatore_2_DigIn2Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                if ((registro_letto[0] & 0x80) == 0x80) comboBoxDigIn2EnablRientro.SelectedIndex = 1;
                else comboBoxDigIn2EnablRientro.SelectedIndex = 0;

                // LETTURA FLAGS CONDIZIONI DIG_IN 2
                registri.getReg_LenFromLabel("condizione_DigIn2Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                EasyUtil.redim(ref registro_letto, 2, false);
                // Index 1 gets input 2's flags, saved before the operator read.
                registro_letto[1] = flag_temp;
                readFlagsDigitalIn(ref comboBoxDigIn2TipoAl, registro_letto);


                // LETTURA CONFIGURAZIONE INGRESSO BASICO - COMBOBOXES E CHECKBOXES - DIG_IN 2
                registri.getReg_LenFromLabel("flag_DigIn2Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readFlagEventoAllarme(ref comboBoxDigIn2EnableAl, ref checkBoxDigIn2InviaSmsAl, ref checkBoxDigIn2InviaMailAl, ref checkBoxDigIn2EseguiComandoAl, ref registro_letto);

                // LETTURA CONFIGURAZIONE INGRESSO BASICO - OPERATORE - DIG_IN 2
                registri.getReg_LenFromLabel("operatore_1_DigIn2Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }

                // The ninth argument is input 2's inhibit combo.
                readOperatoreEvento(ref comboBoxDigIn2EnableAl, ref checkBoxDigIn2InviaSmsAl, ref checkBoxDigIn2InviaMailAl, ref checkBoxDigIn2EseguiComandoAl, ref comboBoxDigIn2ComandoAl, ref comboBoxDigIn2Comando2Al, ref comboBoxDigIn2Comando3Al, ref registro_letto, ref comboBoxDigIn2InibAl);

                // LETTURA CONFIGURAZIONE INGRESSO - RIARMO ALLARME - DIG_IN 2
                registri.getReg_LenFromLabel("riarmo_DigIn2Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownDigIn2InibAl.Value = registro_letto[0];

                // LETTURA CONFIGURAZIONE INGRESSO - TESTO - DIG_IN 2
                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // Input 2's alarm text slot is MSG_DigIn2.
                indirizzo += this.MSG_DigIn2 * dimensione; // salta fino al messaggio
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxDigIn2TestoAl.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                // LETTURA CONFIGURAZIONE INGRESSO - GRUPPI ABILITATI - DIG_IN 2
                registri.getReg_LenFromLabel("group_DigIn2Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.DigIn2 keeps input 2's group mask.
                conf.DigIn2 = EasyUtil.registroToUInt32(ref registro_letto, 0);

                //  LETTURA FILTRO ALLARME DIG_IN 2
                registri.getReg_LenFromLabel("DigIn2Delay", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The filter is in tenths, as for input 1.
                numericUpDownDigIn2FiltroAl.Value = (decimal)registro_letto[0] / 10;

                // LETTURA CONFIGURAZIONE INGRESSO - TESTO RIENTRO - DIG_IN 2
                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // The return text is the slot after MSG_DigIn2.
                indirizzo += (this.MSG_DigIn2 + 1) * dimensione; // salta fino al messaggio di rientro successivo al corrente
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxDigIn2TestoRientro.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                // LETTURA FLAGS ALLARME DIG_IN 3
                registri.getReg_LenFromLabel("DI3_flags", ref indirizzo, ref dimensione);
                // Digital input 3 follows the same order as inputs 1 and 2.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // flag_temp now holds input 3's flags.
                flag_temp = registro_letto[0];

                //  LETTURA ABILITAZIONE RIENTRO ALLARME DIG_IN 3
                registri.getReg_LenFromLabel("operatore_2_DigIn3Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                if ((registro_letto[0] & 0x80) == 0x80) comboBoxDigIn3EnablRientro.SelectedIndex = 1;
                else comboBoxDigIn3EnablRientro.SelectedIndex = 0;

                // LETTURA FLAGS CONDIZIONI DIG_IN 3
                registri.getReg_LenFromLabel("condizione_DigIn3Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                EasyUtil.redim(ref registro_letto, 2, false);
                // Index 1 gets input 3's saved flags.
                registro_letto[1] = flag_temp;
                readFlagsDigitalIn(ref comboBoxDigIn3TipoAl, registro_letto);


                // LETTURA CONFIGURAZIONE INGRESSO BASICO - COMBOBOXES E CHECKBOXES - DIG_IN 3
                registri.getReg_LenFromLabel("flag_DigIn3Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readFlagEventoAllarme(ref comboBoxDigIn3EnableAl, ref checkBoxDigIn3InviaSmsAl, ref checkBoxDigIn3InviaMailAl, ref checkBoxDigIn3EseguiComandoAl, ref registro_letto);

                // LETTURA CONFIGURAZIONE INGRESSO BASICO - OPERATORE - DIG_IN 3
                registri.getReg_LenFromLabel("operatore_1_DigIn3Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }

                // The ninth argument is input 3's inhibit combo.
                readOperatoreEvento(ref comboBoxDigIn3EnableAl, ref checkBoxDigIn3InviaSmsAl, ref checkBoxDigIn3InviaMailAl, ref checkBoxDigIn3EseguiComandoAl, ref comboBoxDigIn3ComandoAl, ref comboBoxDigIn3Comando2Al, ref comboBoxDigIn3Comando3Al, ref registro_letto, ref comboBoxDigIn3InibAl);

                // LETTURA CONFIGURAZIONE INGRESSO - RIARMO ALLARME - DIG_IN 3
                registri.getReg_LenFromLabel("riarmo_DigIn3Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownDigIn3InibAl.Value = registro_letto[0];

                // LETTURA CONFIGURAZIONE INGRESSO - TESTO - DIG_IN 3
                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // Input 3's text slot is MSG_DigIn3.
                indirizzo += this.MSG_DigIn3 * dimensione; // salta fino al messaggio
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxDigIn3TestoAl.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                // LETTURA CONFIGURAZIONE INGRESSO - GRUPPI ABILITATI - DIG_IN 3
                registri.getReg_LenFromLabel("group_DigIn3Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.DigIn3 keeps input 3's group mask.
                conf.DigIn3 = EasyUtil.registroToUInt32(ref registro_letto, 0);

                //  LETTURA FILTRO ALLARME DIG_IN 3
                registri.getReg_LenFromLabel("DigIn3Delay", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownDigIn3FiltroAl.Value = (decimal)registro_letto[0] / 10;


                // LETTURA CONFIGURAZIONE INGRESSO - TESTO RIENTRO - DIG_IN 3
                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // The return text is the slot after MSG_DigIn3.
                indirizzo += (this.MSG_DigIn3 + 1) * dimensione; // salta fino al messaggio di rientro successivo al corrente
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxDigIn3TestoRientro.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                // LETTURA FLAGS ALLARME DIG_IN 4
                registri.getReg_LenFromLabel("DI4_flags", ref indirizzo, ref dimensione);
                // Digital input 4 is the last of the four and follows the same order.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // flag_temp now holds input 4's flags.
                flag_temp = registro_letto[0];

                //  LETTURA ABILITAZIONE RIENTRO ALLARME DIG_IN 4
                registri.getReg_LenFromLabel("operatore_2_DigIn4Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                if ((registro_letto[0] & 0x80) == 0x80) comboBoxDigIn4EnablRientro.SelectedIndex = 1;
                else comboBoxDigIn4EnablRientro.SelectedIndex = 0;

                // LETTURA FLAGS CONDIZIONI DIG_IN 4
                registri.getReg_LenFromLabel("condizione_DigIn4Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                EasyUtil.redim(ref registro_letto, 2, false);
                // Index 1 gets input 4's saved flags.
                registro_letto[1] = flag_temp;
                readFlagsDigitalIn(ref comboBoxDigIn4TipoAl, registro_letto);


                // LETTURA CONFIGURAZIONE INGRESSO BASICO - COMBOBOXES E CHECKBOXES - DIG_IN 4
                registri.getReg_LenFromLabel("flag_DigIn4Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readFlagEventoAllarme(ref comboBoxDigIn4EnableAl, ref checkBoxDigIn4InviaSmsAl, ref checkBoxDigIn4InviaMailAl, ref checkBoxDigIn4EseguiComandoAl, ref registro_letto);

                // LETTURA CONFIGURAZIONE INGRESSO BASICO - OPERATORE - DIG_IN 4
                registri.getReg_LenFromLabel("operatore_1_DigIn4Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The ninth argument is input 4's inhibit combo.
                readOperatoreEvento(ref comboBoxDigIn4EnableAl, ref checkBoxDigIn4InviaSmsAl, ref checkBoxDigIn4InviaMailAl, ref checkBoxDigIn4EseguiComandoAl, ref comboBoxDigIn4ComandoAl, ref comboBoxDigIn4Comando2Al, ref comboBoxDigIn4Comando3Al, ref registro_letto, ref comboBoxDigIn4InibAl);

                // LETTURA CONFIGURAZIONE INGRESSO - RIARMO ALLARME - DIG_IN 4
                registri.getReg_LenFromLabel("riarmo_DigIn4Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownDigIn4InibAl.Value = registro_letto[0];

                // LETTURA CONFIGURAZIONE INGRESSO - TESTO - DIG_IN 4
                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // Input 4's text slot is MSG_DigIn4.
                indirizzo += this.MSG_DigIn4 * dimensione; // salta fino al messaggio
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxDigIn4TestoAl.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                // LETTURA CONFIGURAZIONE INGRESSO - GRUPPI ABILITATI - DIG_IN 4
                registri.getReg_LenFromLabel("group_DigIn4Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.DigIn4 keeps input 4's group mask.
                conf.DigIn4 = EasyUtil.registroToUInt32(ref registro_letto, 0);

                //  LETTURA FILTRO ALLARME DIG_IN 4
                registri.getReg_LenFromLabel("DigIn4Delay", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownDigIn4FiltroAl.Value = (decimal)registro_letto[0] / 10;

                // LETTURA CONFIGURAZIONE INGRESSO - TESTO RIENTRO - DIG_IN 4
                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // The return text is the slot after MSG_DigIn4.
                indirizzo += (this.MSG_DigIn4 + 1) * dimensione; // salta fino al messaggio di rientro successivo al corrente
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxDigIn4TestoRientro.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                // Checkpoint 70 follows the four digital inputs.
                bar.Value = 70;

                //LETTURA FLAGS EVENTI ALLARME MESE 1
                registri.getReg_LenFromLabel("flag_Tot1Al", ref indirizzo, ref dimensione);
                // Totaliser 1 begins with its two event flag registers.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readFlagEventoAllarme(ref comboBoxTot1EnableAl, ref checkBoxTot1InviaSmsAl, ref checkBoxTot1InviaMailAl, ref checkBoxTot1EseguiComandoAl, ref registro_letto);

                /*********************************************************
                 * Lettura operatore di allarme del mese 1
                 ********************************************************/
                registri.getReg_LenFromLabel("operatore_1_Tot1Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // Totaliser and counter alarms use the overload without the ninth combo, so they
                // have no inhibit or re-arm selector to fill.
                readOperatoreEvento(ref comboBoxTot1EnableAl, ref checkBoxTot1InviaSmsAl, ref checkBoxTot1InviaMailAl, ref checkBoxTot1EseguiComandoAl, ref comboBoxTot1ComandoAl, ref comboBoxTot1Comando2Al, ref comboBoxTot1Comando3Al, ref registro_letto);

                /*********************************************************
                 * Lettura Ritardo Allarme allarme di rientro mese 1
                 ********************************************************/
                registri.getReg_LenFromLabel("riarmo_Tot1Al", ref indirizzo, ref dimensione);
                // The re-arm register fills the totaliser's inhibit control unscaled.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownTot1InibAl.Value = registro_letto[0];

                // messaggi gives the base address and slot length for totaliser 1's text.
                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // Each totaliser and counter has one text slot here, and no return message is read
                // for them.
                indirizzo += dimensione * this.MSG_Tot1;

                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxTot1TestoAl.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                registri.getReg_LenFromLabel("group_Tot1Al", ref indirizzo, ref dimensione);

                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.Tot1 keeps totaliser 1's group mask.
                conf.Tot1 = EasyUtil.registroToUInt32(ref registro_letto, 0);

                registri.getReg_LenFromLabel("soglia_Tot1Al", ref indirizzo, ref dimensione);
                // The threshold is read after the group; each lookup sets its own address before
                // its read.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // Thresholds are signed 32-bit across 2 registers and shown without scaling.
                numericUpDownTot1Soglia.Value = EasyUtil.registroToInt32(ref registro_letto, 0);

                //LETTURA FLAGS EVENTI ALLARME CONTA1
                registri.getReg_LenFromLabel("flag_Cont1Al", ref indirizzo, ref dimensione);
                // Counter 1 follows totaliser 1 with the same steps plus a threshold, using the
                // labels that end in Cont1Al.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readFlagEventoAllarme(ref comboBoxCont1EnableAl, ref checkBoxCont1InviaSmsAl, ref checkBoxCont1InviaMailAl, ref checkBoxCont1EseguiComandoAl, ref registro_letto);

                /*********************************************************
                 * Lettura operatore di allarme del conta 1
                 ********************************************************/
                registri.getReg_LenFromLabel("operatore_1_Cont1Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The counter uses the same overload as the totaliser, with no ninth combo.
                readOperatoreEvento(ref comboBoxCont1EnableAl, ref checkBoxCont1InviaSmsAl, ref checkBoxCont1InviaMailAl, ref checkBoxCont1EseguiComandoAl, ref comboBoxCont1ComandoAl, ref comboBoxCont1Comando2Al, ref comboBoxCont1Comando3Al, ref registro_letto);

                /*********************************************************
                 * Lettura Ritardo Allarme allarme di rientro conta 1
                 ********************************************************/
                registri.getReg_LenFromLabel("riarmo_Cont1Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownCont1InibAl.Value = registro_letto[0];

                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // Counter 1's text slot is MSG_Cont1.
                indirizzo += dimensione * this.MSG_Cont1;

                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxCont1TestoAl.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                registri.getReg_LenFromLabel("group_Cont1Al", ref indirizzo, ref dimensione);

                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.Cont1 keeps counter 1's group mask.
                conf.Cont1 = EasyUtil.registroToUInt32(ref registro_letto, 0);

                registri.getReg_LenFromLabel("soglia_Cont1Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The threshold is unscaled, so a stored -5 shows as -5.
                numericUpDownCont1Soglia.Value = EasyUtil.registroToInt32(ref registro_letto, 0);

                //LETTURA FLAGS EVENTI ALLARME MESE 2
                registri.getReg_LenFromLabel("flag_Tot2Al", ref indirizzo, ref dimensione);
                // Totaliser 2 uses the labels that end in Tot2Al.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readFlagEventoAllarme(ref comboBoxTot2EnableAl, ref checkBoxTot2InviaSmsAl, ref checkBoxTot2InviaMailAl, ref checkBoxTot2EseguiComandoAl, ref registro_letto);

                /*********************************************************
                 * Lettura operatore di allarme del mese 2
                 ********************************************************/
                registri.getReg_LenFromLabel("operatore_1_Tot2Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readOperatoreEvento(ref comboBoxTot2EnableAl, ref checkBoxTot2InviaSmsAl, ref checkBoxTot2InviaMailAl, ref checkBoxTot2EseguiComandoAl, ref comboBoxTot2ComandoAl, ref comboBoxTot2Comando2Al, ref comboBoxTot2Comando3Al, ref registro_letto);

                /*********************************************************
                 * Lettura Ritardo Allarme allarme di rientro mese 2
                 ********************************************************/
                registri.getReg_LenFromLabel("riarmo_Tot2Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownTot2InibAl.Value = registro_letto[0];

                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // Totaliser 2's text slot is MSG_Tot2.
                indirizzo += dimensione * this.MSG_Tot2;

                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxTot2TestoAl.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                registri.getReg_LenFromLabel("group_Tot2Al", ref indirizzo, ref dimensione);

                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.Tot2 keeps totaliser 2's group mask.
                conf.Tot2 = EasyUtil.registroToUInt32(ref registro_letto, 0);

                registri.getReg_LenFromLabel("soglia_Tot2Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownTot2Soglia.Value = EasyUtil.registroToInt32(ref registro_letto, 0);

                //LETTURA FLAGS EVENTI ALLARME CONTA2
                registri.getReg_LenFromLabel("flag_Cont2Al", ref indirizzo, ref dimensione);
                // Counter 2 uses the labels that end in Cont2Al.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readFlagEventoAllarme(ref comboBoxCont2EnableAl, ref checkBoxCont2InviaSmsAl, ref checkBoxCont2InviaMailAl, ref checkBoxCont2EseguiComandoAl, ref registro_letto);

                /*********************************************************
                 * Lettura operatore di allarme del conta 2
                 ********************************************************/
                registri.getReg_LenFromLabel("operatore_1_Cont2Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readOperatoreEvento(ref comboBoxCont2EnableAl, ref checkBoxCont2InviaSmsAl, ref checkBoxCont2InviaMailAl, ref checkBoxCont2EseguiComandoAl, ref comboBoxCont2ComandoAl, ref comboBoxCont2Comando2Al, ref comboBoxCont2Comando3Al, ref registro_letto);

                /*********************************************************
                 * Lettura Ritardo Allarme allarme di rientro conta 2
                 ********************************************************/
                registri.getReg_LenFromLabel("riarmo_Cont2Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownCont2InibAl.Value = registro_letto[0];

                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // Counter 2's text slot is MSG_Cont2.
                indirizzo += dimensione * this.MSG_Cont2;

                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxCont2TestoAl.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                registri.getReg_LenFromLabel("group_Cont2Al", ref indirizzo, ref dimensione);

                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.Cont2 keeps counter 2's group mask.
                conf.Cont2 = EasyUtil.registroToUInt32(ref registro_letto, 0);

                registri.getReg_LenFromLabel("soglia_Cont2Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownCont2Soglia.Value = EasyUtil.registroToInt32(ref registro_letto, 0);

                // This checkpoint is set after the second totaliser and counter pair.
                bar.Value = 65;

                //LETTURA FLAGS EVENTI ALLARME MESE 3
                registri.getReg_LenFromLabel("flag_Tot3Al", ref indirizzo, ref dimensione);
                // Totaliser 3 uses the labels that end in Tot3Al.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readFlagEventoAllarme(ref comboBoxTot3EnableAl, ref checkBoxTot3InviaSmsAl, ref checkBoxTot3InviaMailAl, ref checkBoxTot3EseguiComandoAl, ref registro_letto);

                /*********************************************************
                 * Lettura operatore di allarme del mese 3
                 ********************************************************/
                registri.getReg_LenFromLabel("operatore_1_Tot3Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readOperatoreEvento(ref comboBoxTot3EnableAl, ref checkBoxTot3InviaSmsAl, ref checkBoxTot3InviaMailAl, ref checkBoxTot3EseguiComandoAl, ref comboBoxTot3ComandoAl, ref comboBoxTot3Comando2Al, ref comboBoxTot3Comando3Al, ref registro_letto);

                /*********************************************************
                 * Lettura Ritardo Allarme allarme di rientro mese 3
                 ********************************************************/
                registri.getReg_LenFromLabel("riarmo_Tot3Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownTot3InibAl.Value = registro_letto[0];

                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);

                // Totaliser 3's text slot is MSG_Tot3.
                indirizzo += this.MSG_Tot3 * dimensione;

                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxTot3TestoAl.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                registri.getReg_LenFromLabel("group_Tot3Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.Tot3 keeps totaliser 3's group mask.
                conf.Tot3 = EasyUtil.registroToUInt32(ref registro_letto, 0);

                registri.getReg_LenFromLabel("soglia_Tot3Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownTot3Soglia.Value = EasyUtil.registroToInt32(ref registro_letto, 0);

                //LETTURA FLAGS EVENTI ALLARME CONTA3
                registri.getReg_LenFromLabel("flag_Cont3Al", ref indirizzo, ref dimensione);
                // Counter 3 uses the labels that end in Cont3Al.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readFlagEventoAllarme(ref comboBoxCont3EnableAl, ref checkBoxCont3InviaSmsAl, ref checkBoxCont3InviaMailAl, ref checkBoxCont3EseguiComandoAl, ref registro_letto);

                /*********************************************************
                 * Lettura operatore di allarme del conta 3
                 ********************************************************/
                registri.getReg_LenFromLabel("operatore_1_Cont3Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readOperatoreEvento(ref comboBoxCont3EnableAl, ref checkBoxCont3InviaSmsAl, ref checkBoxCont3InviaMailAl, ref checkBoxCont3EseguiComandoAl, ref comboBoxCont3ComandoAl, ref comboBoxCont3Comando2Al, ref comboBoxCont3Comando3Al, ref registro_letto);

                /*********************************************************
                 * Lettura Ritardo Allarme allarme di rientro conta 3
                 ********************************************************/
                registri.getReg_LenFromLabel("riarmo_Cont3Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownCont3InibAl.Value = registro_letto[0];

                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // Counter 3's text slot is MSG_Cont3.
                indirizzo += dimensione * this.MSG_Cont3;

                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxCont3TestoAl.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                registri.getReg_LenFromLabel("group_Cont3Al", ref indirizzo, ref dimensione);

                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.Cont3 keeps counter 3's group mask.
                conf.Cont3 = EasyUtil.registroToUInt32(ref registro_letto, 0);

                registri.getReg_LenFromLabel("soglia_Cont3Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownCont3Soglia.Value = EasyUtil.registroToInt32(ref registro_letto, 0);

                //LETTURA FLAGS EVENTI ALLARME MESE 4
                registri.getReg_LenFromLabel("flag_Tot4Al", ref indirizzo, ref dimensione);
                // Totaliser 4 uses the labels that end in Tot4Al.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readFlagEventoAllarme(ref comboBoxTot4EnableAl, ref checkBoxTot4InviaSmsAl, ref checkBoxTot4InviaMailAl, ref checkBoxTot4EseguiComandoAl, ref registro_letto);

                /*********************************************************
                 * Lettura operatore di allarme del mese 4
                 ********************************************************/
                registri.getReg_LenFromLabel("operatore_1_Tot4Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readOperatoreEvento(ref comboBoxTot4EnableAl, ref checkBoxTot4InviaSmsAl, ref checkBoxTot4InviaMailAl, ref checkBoxTot4EseguiComandoAl, ref comboBoxTot4ComandoAl, ref comboBoxTot4Comando2Al, ref comboBoxTot4Comando3Al, ref registro_letto);

                /*********************************************************
                 * Lettura Ritardo Allarme allarme di rientro mese 4
                 ********************************************************/
                registri.getReg_LenFromLabel("riarmo_Tot4Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownTot4InibAl.Value = registro_letto[0];

                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);

                // Totaliser 4's text slot is MSG_Tot4.
                indirizzo += this.MSG_Tot4 * dimensione;

                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxTot4TestoAl.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                registri.getReg_LenFromLabel("group_Tot4Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.Tot4 keeps totaliser 4's group mask.
                conf.Tot4 = EasyUtil.registroToUInt32(ref registro_letto, 0);

                registri.getReg_LenFromLabel("soglia_Tot4Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownTot4Soglia.Value = EasyUtil.registroToInt32(ref registro_letto, 0);

                //LETTURA FLAGS EVENTI ALLARME CONTA4
                registri.getReg_LenFromLabel("flag_Cont4Al", ref indirizzo, ref dimensione);
                // Counter 4 uses the labels that end in Cont4Al.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readFlagEventoAllarme(ref comboBoxCont4EnableAl, ref checkBoxCont4InviaSmsAl, ref checkBoxCont4InviaMailAl, ref checkBoxCont4EseguiComandoAl, ref registro_letto);

                /*********************************************************
                 * Lettura operatore di allarme del conta 4
                 ********************************************************/
                registri.getReg_LenFromLabel("operatore_1_Cont4Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readOperatoreEvento(ref comboBoxCont4EnableAl, ref checkBoxCont4InviaSmsAl, ref checkBoxCont4InviaMailAl, ref checkBoxCont4EseguiComandoAl, ref comboBoxCont4ComandoAl, ref comboBoxCont4Comando2Al, ref comboBoxCont4Comando3Al, ref registro_letto);

                /*********************************************************
                 * Lettura Ritardo Allarme allarme di rientro conta 4
                 ********************************************************/
                registri.getReg_LenFromLabel("riarmo_Cont4Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownCont4InibAl.Value = registro_letto[0];

                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // Counter 4's text slot is MSG_Cont4.
                indirizzo += dimensione * this.MSG_Cont4;

                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxCont4TestoAl.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                registri.getReg_LenFromLabel("group_Cont4Al", ref indirizzo, ref dimensione);

                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.Cont4 keeps counter 4's group mask.
                conf.Cont4 = EasyUtil.registroToUInt32(ref registro_letto, 0);

                registri.getReg_LenFromLabel("soglia_Cont4Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownCont4Soglia.Value = EasyUtil.registroToInt32(ref registro_letto, 0);

                // Checkpoint 75 follows the four totaliser and counter pairs.
                bar.Value = 75;

                //LETTURA FLAGS EVENTI BLACK_OUT
                registri.getReg_LenFromLabel("flag_Blackout", ref indirizzo, ref dimensione);
                // The blackout event starts with its two flag registers.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readFlagEventoAllarme(ref comboBoxBlackoutEnableAl, ref checkBoxBlackoutInviaSmsAl, ref checkBoxBlackoutInviaMailAl, ref checkBoxBlackoutEseguiComandoAl, ref registro_letto);

                /*********************************************************
                 * Lettura operatore 1 di Blackout
                 ********************************************************/
                registri.getReg_LenFromLabel("operatore_1_Blackout", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The blackout operator block uses the overload without a ninth combo.
                readOperatoreEvento(ref comboBoxBlackoutEnableAl, ref checkBoxBlackoutInviaSmsAl, ref checkBoxBlackoutInviaMailAl, ref checkBoxBlackoutEseguiComandoAl, ref comboBoxBlackoutComandoAl, ref comboBoxBlackoutComando2Al, ref comboBoxBlackoutComando3Al, ref registro_letto);

                /*********************************************************
                 * Lettura flag abilitazione allarme di rientro da Blackout
                 ********************************************************/
                registri.getReg_LenFromLabel("operatore_2_Blackout", ref indirizzo, ref dimensione);
                // The second operator block is read only for the return enable bits.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // Return from blackout counts as enabled only when both bits of 0xA0 are set. For
                // example, 0x80 alone shows as disabled.
                if ((registro_letto[0] & 0xA0) == 0xA0)
                    comboBoxRientroBlackoutEnableAl.SelectedIndex = 1;
                else
                    comboBoxRientroBlackoutEnableAl.SelectedIndex = 0;

                registri.getReg_LenFromLabel("delay_Blackout", ref indirizzo, ref dimensione);
                // The blackout delay is one register.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The delay register is divided by 600 in integer arithmetic before the cast, so
                // any remainder is dropped. For example, 1800 gives 3 and 1799 gives 2.
                numericUpDownBlackoutSoglia.Value = (decimal)(registro_letto[0] / 600);

                registri.getReg_LenFromLabel("delay_rientro_Blackout", ref indirizzo, ref dimensione);

                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The return delay uses the same division by 600, so 600 gives 1 and 599 gives 0.
                numericUpDownRientroBlackoutSoglia.Value = (decimal)(registro_letto[0] / 600);

                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // The blackout text slot is MSG_PowDown.
                indirizzo += dimensione * this.MSG_PowDown;

                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The blackout text and its return text sit in consecutive slots. The address is
                // moved by one slot between the two reads.
                textBoxBlackoutTestoAl.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);
                indirizzo += dimensione;
                // The return text is read with the same slot length as the blackout text.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxRientroBlackoutTestoAl.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                registri.getReg_LenFromLabel("group_Blackout", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.Blackout keeps the blackout group mask.
                conf.Blackout = EasyUtil.registroToUInt32(ref registro_letto, 0);

                /*********************************************************
                 * Lettura Ritardo Allarme allarme di rientro da Blackout
                 ********************************************************/
                registri.getReg_LenFromLabel("riarmo_Blackout", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The blackout re-arm time is unscaled.
                numericUpDownBlackoutInibAl.Value = registro_letto[0];

                // LETTURA FLAGS EVENTI ALLARME TEMPERATURA CALDAIA
                registri.getReg_LenFromLabel("ntc_flags", ref indirizzo, ref dimensione);
                // The boiler temperature section starts with its single flags register.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }

                // Boiler alarm settings come from a single flags register decoded in
                // readFlagsCaldaia.
                readFlagsCaldaia(registro_letto[0]);

                // LETTURA RITARDO ALLARME TEMPERATURA CALDAIA
                registri.getReg_LenFromLabel("ntc_delay", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The boiler alarm filter is in tenths, so 30 shows as 3.0.
                numericUpDownFiltroAllarmeCaldaia.Value = (decimal)registro_letto[0] / 10;

                //LETTURA TMP MANTENIMENTO COMFORT
                registri.getReg_LenFromLabel("ntc_high", ref indirizzo, ref dimensione);
                // The high comfort limit is one register.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The high comfort register is held in flag_temp so both limits reach
                // readTemperaturaComfort together.
                flag_temp = registro_letto[0];

                registri.getReg_LenFromLabel("ntc_low", ref indirizzo, ref dimensione);
                // The low comfort limit is read right after, so no other read comes between the
                // two limits.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // readTemperaturaComfort receives the high limit first and the low limit second.
                readTemperaturaComfort(flag_temp, registro_letto[0]);

                /************************************************************
                 * LETTURA FLAGS DI RIARMO ALLARMI COMFORT E ABILITAZIONE ESTERNA
                 * di ATTIVA/DISATTIVA MANTENIMENTO STATO ACCESO
                 ***********************************************************/
                registri.getReg_LenFromLabel("ntc_high_flags", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                // Only the second of the two registers is used for the comfort flags.
                readFlagsComfort(registro_letto[1]);

                /***************************************************
                 * LETTURA OPERATORE DI ATTIVAZIONE MANTENIMENTO
                 ***************************************************/
                registri.getReg_LenFromLabel("ntc_high_operator_1", ref indirizzo, ref dimensione);

                // The operator block for turning comfort on uses the mapped length.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The same block layout serves both comfort operators. The boolean chooses the
                // off-setpoint controls (true) or the on-setpoint controls (false).
                readOperatoreComfort(ref registro_letto, false);

                /***************************************************
                 * LETTURA OPERATORE DI DISATTIVAZIONE MANTENIMENTO
                 ***************************************************/
                registri.getReg_LenFromLabel("ntc_low_operator_1", ref indirizzo, ref dimensione);

                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // true selects the off-setpoint controls for this second block.
                readOperatoreComfort(ref registro_letto, true);

                // LETTURA TMP MAX
                registri.getReg_LenFromLabel("flag_tempMax", ref indirizzo, ref dimensione);
                // The maximum temperature alarm starts with its two event flag registers.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readFlagEventoAllarme(ref comboBoxTMaxEnableCaldaia, ref checkBoxTMaxInviaSmsCaldaia, ref checkBoxTMaxInviaMailCaldaia, ref checkBoxTMaxExeCom1Caldaia, ref registro_letto);

                registri.getReg_LenFromLabel("operatore_1_tempMax", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The maximum temperature operator uses the overload without a ninth combo.
                readOperatoreEvento(ref comboBoxTMaxEnableCaldaia, ref checkBoxTMaxInviaSmsCaldaia, ref checkBoxTMaxInviaMailCaldaia, ref checkBoxTMaxExeCom1Caldaia, ref comboBoxTMaxComando1Caldaia, ref comboBoxTMaxComando2Caldaia, ref comboBoxTMaxComando3Caldaia, ref registro_letto);

                registri.getReg_LenFromLabel("soglia_tempMax", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // Temperature thresholds are signed tenths. For example, 0xFFEC is -20 and shows
                // as -2.0.
                numericUpDownTMaxSogliaCaldaia.Value = (decimal)((short)registro_letto[0]) / 10;

                registri.getReg_LenFromLabel("group_tempMax", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.TempMax keeps the maximum temperature alarm's group mask.
                conf.TempMax = EasyUtil.registroToUInt32(ref registro_letto, 0);

                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // The maximum temperature text slot is MSG_NtcMax, and no return text is read for
                // it.
                indirizzo += dimensione * this.MSG_NtcMax;
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxTMaxTestoCaldaia.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);


                // LETTURA TMP MIN
                registri.getReg_LenFromLabel("flag_tempMin", ref indirizzo, ref dimensione);
                // The minimum temperature alarm follows the same steps, using the labels that end
                // in tempMin.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readFlagEventoAllarme(ref comboBoxTMinEnableCaldaia, ref checkBoxTMinInviaSmsCaldaia, ref checkBoxTMinInviaMailCaldaia, ref checkBoxTMinExeCom1Caldaia, ref registro_letto);

                registri.getReg_LenFromLabel("operatore_1_tempMin", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readOperatoreEvento(ref comboBoxTMinEnableCaldaia, ref checkBoxTMinInviaSmsCaldaia, ref checkBoxTMinInviaMailCaldaia, ref checkBoxTMinExeCom1Caldaia, ref comboBoxTMinComando1Caldaia, ref comboBoxTMinComando2Caldaia, ref comboBoxTMinComando3Caldaia, ref registro_letto);

                registri.getReg_LenFromLabel("soglia_tempMin", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // A stored 50 shows as 5.0, and 0xFFCE shows as -5.0.
                numericUpDownTMinSogliaCaldaia.Value = (decimal)((short)registro_letto[0]) / 10;

                registri.getReg_LenFromLabel("group_tempMin", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.TempMin keeps the minimum temperature alarm's group mask.
                conf.TempMin = EasyUtil.registroToUInt32(ref registro_letto, 0);

                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // The minimum temperature text slot is MSG_NtcMin.
                indirizzo += dimensione * this.MSG_NtcMin;
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxTMinTestoCaldaia.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                /*****************************************
                 * LETTURA ISTERESI ALLARMI CALDAIA
                 ***************************************/
                registri.getReg_LenFromLabel("isteresi_tempMaxMin", ref indirizzo, ref dimensione);

                // One hysteresis register serves the maximum and minimum alarms and fills one
                // control.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The register holds tenths. A value at or below the control's minimum × 10 shows
                // the minimum, so a stored 0 never reaches a control whose minimum is above zero.
                if ((decimal)(registro_letto[0]) > (numericUpDownTMaxIsteresiCaldaia.Minimum * 10))
                {
                    // For example, with a minimum of 0.5, a stored 15 is above 5 and shows as 1.5.
                    numericUpDownTMaxIsteresiCaldaia.Value = (decimal)(registro_letto[0]) / 10;
                }
                else
                {
                    // In the same example, a stored 5 or less, such as 0, shows the minimum of
                    // 0.5.
                    numericUpDownTMaxIsteresiCaldaia.Value = (numericUpDownTMaxIsteresiCaldaia.Minimum);
                }

                // Checkpoint 80 follows the boiler settings.
                bar.Value = 80;

                //flag_delta sta per la parte di configurazione ingresso SOLO digitale
                //LETTURA CONFIGURAZIONE INGRESSO DIGITALE 1
                registri.getReg_LenFromLabel("DI1_flags", ref indirizzo, ref dimensione);
                // DI1_flags is read again here because flag_temp has been overwritten since, last
                // by the high comfort limit.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                flag_temp = registro_letto[0];

                // The same DIx_flags register is decoded again for the delta and leak views of the
                // input. Those views share the input's alarm registers with the basic view above.
                readFlagsDigitalDelta(ref comboBoxDelta1EnableAl, ref comboBoxDelta1TipoAl, flag_temp);
                // readFlagsLeak decodes the same flags for the leak view of input 1.
                readFlagsLeak(ref comboBoxLeak1Enable, flag_temp);
                /***************************************************
                 * LETTURA FLAGS EVENTI CONFIGURAZIONE INGRESSO DELTA 1
                 ***************************************************/
                registri.getReg_LenFromLabel("flag_Delta1Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The delta and leak controls are both filled from the one set of registers, so
                // both tabs show the same flags, operator, threshold, inhibit, text and group for
                // an input.
                readFlagEventoAllarme(ref comboBoxDelta1EnableAl, ref checkBoxDelta1InviaSmsAl, ref checkBoxDelta1InviaMailAl, ref checkBoxDelta1EseguiComandoAl, ref registro_letto);
                readFlagEventoAllarme(ref comboBoxLeak1Enable, ref checkBoxLeak1InviaSms, ref checkBoxLeak1InviaMail, ref checkBoxLeak1EseguiComando, ref registro_letto);

                /*************************************************************
                 * LETTURA OPERATORE DI ALLARME PER CONFIGURAZIONE INGRESSO DELTA 1
                 *************************************************************/
                //LETTURA PRIMO OPERATORE ALLARME SELEZIONATO
                registri.getReg_LenFromLabel("operatore_1_Delta1Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // Both views get the same operator block, each with its own inhibit combo as the
                // ninth argument.
                readOperatoreEvento(ref comboBoxDelta1EnableAl, ref checkBoxDelta1InviaSmsAl, ref checkBoxDelta1InviaMailAl, ref checkBoxDelta1EseguiComandoAl, ref comboBoxDelta1ComandoAl, ref comboBoxDelta1Comando2Al, ref comboBoxDelta1Comando3Al, ref registro_letto, ref comboBoxDelta1InibAl);
                readOperatoreEvento(ref comboBoxLeak1Enable, ref checkBoxLeak1InviaSms, ref checkBoxLeak1InviaMail, ref checkBoxLeak1EseguiComando, ref comboBoxLeak1Comando, ref comboBoxLeak1Comando2, ref comboBoxLeak1Comando3, ref registro_letto, ref comboBoxLeak1Inib);

                //LETTURA SOGLIA DI ALLARME SELEZIONATA
                registri.getReg_LenFromLabel("soglia_Delta1Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownDelta1Soglia.Value = EasyUtil.registroToInt32(ref registro_letto, 0);
                // The threshold is shown unscaled in both controls.
                numericUpDownLeak1Soglia.Value = EasyUtil.registroToInt32(ref registro_letto, 0);
                //LETTURA RITARDO RIENTRO ALLARME SELEZIONATO   
                registri.getReg_LenFromLabel("riarmo_Delta1Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownDelta1InibAl.Value = registro_letto[0];
                // The inhibit time is copied to both views.
                numericUpDownLeak1Inib.Value = registro_letto[0];

                /******************************************************
                 * LETTURA TESTO EVENTO CONFIGURAZIONE INGRESSO DELTA 1
                 ******************************************************/
                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // The shared text slot is MSG_Delta1.
                indirizzo += this.MSG_Delta1 * dimensione; // salta fino al testo Delta 1

                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxDelta1TestoAl.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);
                // The text is decoded a second time from the same registers for the leak view.
                textBoxLeak1Testo.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);
                /********************************************************
                 * LETTURA GRUPPI CONFIGURAZIONE INGRESSO DELTA 1
                 *******************************************************/
                registri.getReg_LenFromLabel("group_Delta1Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                conf.Delta1 = EasyUtil.registroToUInt32(ref registro_letto, 0);
                // conf.Leak1 receives the same mask as conf.Delta1.
                conf.Leak1 = EasyUtil.registroToUInt32(ref registro_letto, 0);

                // Input 2's delta and leak views repeat input 1's steps, using the labels that end
                // in Delta2Al.
                registri.getReg_LenFromLabel("DI2_flags", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                flag_temp = registro_letto[0];

                readFlagsDigitalDelta(ref comboBoxDelta2EnableAl, ref comboBoxDelta2TipoAl, flag_temp);
                // Input 2's flags set both its delta and its leak combos.
                readFlagsLeak(ref comboBoxLeak2Enable, flag_temp);
                /***************************************************
                 * LETTURA FLAGS EVENTI CONFIGURAZIONE INGRESSO DELTA 2
                 ***************************************************/
                registri.getReg_LenFromLabel("flag_Delta2Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readFlagEventoAllarme(ref comboBoxDelta2EnableAl, ref checkBoxDelta2InviaSmsAl, ref checkBoxDelta2InviaMailAl, ref checkBoxDelta2EseguiComandoAl, ref registro_letto);
                // The same event flags fill input 2's leak controls.
                readFlagEventoAllarme(ref comboBoxLeak2Enable, ref checkBoxLeak2InviaSms, ref checkBoxLeak2InviaMail, ref checkBoxLeak2EseguiComando, ref registro_letto);

                /*************************************************************
                 * LETTURA OPERATORE DI ALLARME PER CONFIGURAZIONE INGRESSO DELTA 2
                 *************************************************************/
                //LETTURA PRIMO OPERATORE ALLARME SELEZIONATO
                registri.getReg_LenFromLabel("operatore_1_Delta2Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readOperatoreEvento(ref comboBoxDelta2EnableAl, ref checkBoxDelta2InviaSmsAl, ref checkBoxDelta2InviaMailAl, ref checkBoxDelta2EseguiComandoAl, ref comboBoxDelta2ComandoAl, ref comboBoxDelta2Comando2Al, ref comboBoxDelta2Comando3Al, ref registro_letto, ref comboBoxDelta2InibAl);
                // Input 2's leak view gets the same operator block and its own inhibit combo.
                readOperatoreEvento(ref comboBoxLeak2Enable, ref checkBoxLeak2InviaSms, ref checkBoxLeak2InviaMail, ref checkBoxLeak2EseguiComando, ref comboBoxLeak2Comando, ref comboBoxLeak2Comando2, ref comboBoxLeak2Comando3, ref registro_letto, ref comboBoxLeak2Inib);

                //LETTURA SOGLIA DI ALLARME SELEZIONATA
                registri.getReg_LenFromLabel("soglia_Delta2Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownDelta2Soglia.Value = EasyUtil.registroToInt32(ref registro_letto, 0);
                // Input 2's leak threshold copies the delta threshold.
                numericUpDownLeak2Soglia.Value = EasyUtil.registroToInt32(ref registro_letto, 0);

                //LETTURA RITARDO RIENTRO ALLARME SELEZIONATO
                registri.getReg_LenFromLabel("riarmo_Delta2Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownDelta2InibAl.Value = registro_letto[0];
                // Input 2's leak inhibit copies the delta inhibit.
                numericUpDownLeak2Inib.Value = registro_letto[0];

                /******************************************************
                 * LETTURA TESTO EVENTO CONFIGURAZIONE INGRESSO DELTA 2
                 ******************************************************/
                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // The shared text slot for input 2 is MSG_Delta2.
                indirizzo += this.MSG_Delta2 * dimensione; // salta fino al testo Delta 2

                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxDelta2TestoAl.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);
                textBoxLeak2Testo.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);
                /********************************************************
                 * LETTURA GRUPPI CONFIGURAZIONE INGRESSO DELTA 2
                 *******************************************************/
                registri.getReg_LenFromLabel("group_Delta2Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                conf.Delta2 = EasyUtil.registroToUInt32(ref registro_letto, 0);
                // conf.Leak2 receives the same mask as conf.Delta2.
                conf.Leak2 = EasyUtil.registroToUInt32(ref registro_letto, 0);

                // Input 3's delta and leak views use the labels that end in Delta3Al.
                registri.getReg_LenFromLabel("DI3_flags", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                flag_temp = registro_letto[0];

                readFlagsDigitalDelta(ref comboBoxDelta3EnableAl, ref comboBoxDelta3TipoAl, flag_temp);
                readFlagsLeak(ref comboBoxLeak3Enable, flag_temp);
                /***************************************************
                 * LETTURA FLAGS EVENTI CONFIGURAZIONE INGRESSO DELTA 3
                 ***************************************************/
                registri.getReg_LenFromLabel("flag_Delta3Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readFlagEventoAllarme(ref comboBoxDelta3EnableAl, ref checkBoxDelta3InviaSmsAl, ref checkBoxDelta3InviaMailAl, ref checkBoxDelta3EseguiComandoAl, ref registro_letto);
                // The same event flags fill input 3's leak controls.
                readFlagEventoAllarme(ref comboBoxLeak3Enable, ref checkBoxLeak3InviaSms, ref checkBoxLeak3InviaMail, ref checkBoxLeak3EseguiComando, ref registro_letto);

                /*************************************************************
                 * LETTURA OPERATORE DI ALLARME PER CONFIGURAZIONE INGRESSO DELTA 3
                 *************************************************************/
                //LETTURA PRIMO OPERATORE ALLARME SELEZIONATO
                registri.getReg_LenFromLabel("operatore_1_Delta3Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readOperatoreEvento(ref comboBoxDelta3EnableAl, ref checkBoxDelta3InviaSmsAl, ref checkBoxDelta3InviaMailAl, ref checkBoxDelta3EseguiComandoAl, ref comboBoxDelta3ComandoAl, ref comboBoxDelta3Comando2Al, ref comboBoxDelta3Comando3Al, ref registro_letto, ref comboBoxDelta3InibAl);
                // Input 3's leak view gets the same operator block.
                readOperatoreEvento(ref comboBoxLeak3Enable, ref checkBoxLeak3InviaSms, ref checkBoxLeak3InviaMail, ref checkBoxLeak3EseguiComando, ref comboBoxLeak3Comando, ref comboBoxLeak3Comando2, ref comboBoxLeak3Comando3, ref registro_letto, ref comboBoxLeak3Inib);

                //LETTURA SOGLIA DI ALLARME SELEZIONATA
                registri.getReg_LenFromLabel("soglia_Delta3Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownDelta3Soglia.Value = EasyUtil.registroToInt32(ref registro_letto, 0);
                // Input 3's leak threshold copies the delta threshold.
                numericUpDownLeak3Soglia.Value = EasyUtil.registroToInt32(ref registro_letto, 0);

                //LETTURA RITARDO RIENTRO ALLARME SELEZIONATO
                registri.getReg_LenFromLabel("riarmo_Delta3Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownDelta3InibAl.Value = registro_letto[0];
                // Input 3's leak inhibit copies the delta inhibit.
                numericUpDownLeak3Inib.Value = registro_letto[0];

                /******************************************************
                 * LETTURA TESTO EVENTO CONFIGURAZIONE INGRESSO DELTA 3
                 ******************************************************/
                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // The shared text slot for input 3 is MSG_Delta3.
                indirizzo += this.MSG_Delta3 * dimensione; // salta fino al testo Delta 3

                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxDelta3TestoAl.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);
                textBoxLeak3Testo.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);
                /********************************************************
                 * LETTURA GRUPPI CONFIGURAZIONE INGRESSO DELTA 3
                 *******************************************************/
                registri.getReg_LenFromLabel("group_Delta3Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                conf.Delta3 = EasyUtil.registroToUInt32(ref registro_letto, 0);
                // conf.Leak3 receives the same mask as conf.Delta3.
                conf.Leak3 = EasyUtil.registroToUInt32(ref registro_letto, 0);

                // Input 4's delta and leak views use the labels that end in Delta4Al.
                registri.getReg_LenFromLabel("DI4_flags", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                flag_temp = registro_letto[0];

                readFlagsDigitalDelta(ref comboBoxDelta4EnableAl, ref comboBoxDelta4TipoAl, flag_temp);
                readFlagsLeak(ref comboBoxLeak4Enable, flag_temp);

                /***************************************************
                 * LETTURA FLAGS EVENTI CONFIGURAZIONE INGRESSO DELTA 4
                 ***************************************************/
                registri.getReg_LenFromLabel("flag_Delta4Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readFlagEventoAllarme(ref comboBoxDelta4EnableAl, ref checkBoxDelta4InviaSmsAl, ref checkBoxDelta4InviaMailAl, ref checkBoxDelta4EseguiComandoAl, ref registro_letto);
                // The same event flags fill input 4's leak controls.
                readFlagEventoAllarme(ref comboBoxLeak4Enable, ref checkBoxLeak4InviaSms, ref checkBoxLeak4InviaMail, ref checkBoxLeak4EseguiComando, ref registro_letto);

                /*************************************************************
                 * LETTURA OPERATORE DI ALLARME PER CONFIGURAZIONE INGRESSO DELTA 4
                 *************************************************************/
                //LETTURA PRIMO OPERATORE ALLARME SELEZIONATO
                registri.getReg_LenFromLabel("operatore_1_Delta4Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readOperatoreEvento(ref comboBoxDelta4EnableAl, ref checkBoxDelta4InviaSmsAl, ref checkBoxDelta4InviaMailAl, ref checkBoxDelta4EseguiComandoAl, ref comboBoxDelta4ComandoAl, ref comboBoxDelta4Comando2Al, ref comboBoxDelta4Comando3Al, ref registro_letto, ref comboBoxDelta4InibAl);
                // Input 4's leak view gets the same operator block.
                readOperatoreEvento(ref comboBoxLeak4Enable, ref checkBoxLeak4InviaSms, ref checkBoxLeak4InviaMail, ref checkBoxLeak4EseguiComando, ref comboBoxLeak4Comando, ref comboBoxLeak4Comando2, ref comboBoxLeak4Comando3, ref registro_letto, ref comboBoxLeak4Inib);

                //LETTURA SOGLIA DI ALLARME SELEZIONATA
                registri.getReg_LenFromLabel("soglia_Delta4Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownDelta4Soglia.Value = EasyUtil.registroToInt32(ref registro_letto, 0);
                // Input 4's leak threshold copies the delta threshold.
                numericUpDownLeak4Soglia.Value = EasyUtil.registroToInt32(ref registro_letto, 0);

                //LETTURA RITARDO RIENTRO ALLARME SELEZIONATO
                registri.getReg_LenFromLabel("riarmo_Delta4Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownDelta4InibAl.Value = registro_letto[0];
                // Input 4's leak inhibit copies the delta inhibit.
                numericUpDownLeak4Inib.Value = registro_letto[0];

                /******************************************************
                 * LETTURA TESTO EVENTO CONFIGURAZIONE INGRESSO DELTA 4
                 ******************************************************/
                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // The shared text slot for input 4 is MSG_Delta4.
                indirizzo += this.MSG_Delta4 * dimensione; // salta fino al testo Delta 4

                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxDelta4TestoAl.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);
                textBoxLeak4Testo.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);
                /********************************************************
                 * LETTURA GRUPPI CONFIGURAZIONE INGRESSO DELTA 4
                 *******************************************************/
                registri.getReg_LenFromLabel("group_Delta4Al", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                conf.Delta4 = EasyUtil.registroToUInt32(ref registro_letto, 0);
                // conf.Leak4 receives the same mask as conf.Delta4.
                conf.Leak4 = EasyUtil.registroToUInt32(ref registro_letto, 0);

                // Checkpoint 90 follows the delta and leak views.
                bar.Value = 90;


                //flag_hours sta per la parte di configurazione ingresso SOLO digitale
                //LETTURA CONFIGURAZIONE INGRESSO DIGITALE 1
                registri.getReg_LenFromLabel("DI1_flags", ref indirizzo, ref dimensione);
                // DI1_flags is read once more because flag_temp now holds input 4's flags from the
                // delta section.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                flag_temp = registro_letto[0];

                // Hour-counter logic is taken from the same DIx_flags register again.
                readFlagsContaOre(ref comboBoxHours1LogicaAl, flag_temp);
                /***************************************************
                 * LETTURA FLAGS EVENTI CONFIGURAZIONE INGRESSO HOURS 1
                 ***************************************************/
                registri.getReg_LenFromLabel("flag_Hours1", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The hour counter's enable combo is set here, changed by the operator block and
                // finally set by the condition register below.
                readFlagEventoAllarme(ref comboBoxHours1EnableAl, ref checkBoxHours1InviaSmsAl, ref checkBoxHours1InviaMailAl, ref checkBoxHours1EseguiComandoAl, ref registro_letto);

                /*************************************************************
                 * LETTURA OPERATORE DI ALLARME PER CONFIGURAZIONE INGRESSO HOURS 1
                 *************************************************************/
                //LETTURA PRIMO OPERATORE ALLARME SELEZIONATO
                registri.getReg_LenFromLabel("operatore_1_Hours1", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The hour counter operator uses the overload without a ninth combo.
                readOperatoreEvento(ref comboBoxHours1EnableAl, ref checkBoxHours1InviaSmsAl, ref checkBoxHours1InviaMailAl, ref checkBoxHours1EseguiComandoAl, ref comboBoxHours1ComandoAl, ref comboBoxHours1Comando2Al, ref comboBoxHours1Comando3Al, ref registro_letto);

                registri.getReg_LenFromLabel("flag_condizione_Hours1", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The enable combo set by readFlagEventoAllarme and readOperatoreEvento is
                // overridden here by bit 7 of the condition register, so this read decides what it
                // shows.
                if ((registro_letto[0] & 0x80) == 0x80) comboBoxHours1EnableAl.SelectedIndex = 1;
                else comboBoxHours1EnableAl.SelectedIndex = 0;

                //LETTURA RITARDO RIENTRO ALLARME SELEZIONATO   
                registri.getReg_LenFromLabel("riarmo_Hours1", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The hour counter's re-arm time is unscaled.
                numericUpDownHours1InibAl.Value = registro_letto[0];

                registri.getReg_LenFromLabel("timeout_Hours1", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // The timeout is stored in seconds and shown in whole hours by integer division.
                // For example, 7199 gives 1 and 7200 gives 2.
                numericUpDownHours1Soglia.Value = EasyUtil.registroToInt32(ref registro_letto, 0) / 3600;

                /******************************************************
                 * LETTURA TESTO EVENTO CONFIGURAZIONE INGRESSO HOURS 1
                 ******************************************************/
                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // Hour counter 1's text slot is MSG_Hours1, and no return text is read.
                indirizzo += this.MSG_Hours1 * dimensione; // salta fino al testo Hours 1

                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxHours1TestoAl.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);
                /********************************************************
                 * LETTURA GRUPPI CONFIGURAZIONE INGRESSO HOURS 1
                 *******************************************************/
                registri.getReg_LenFromLabel("group_Hours1", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.Hours1 keeps hour counter 1's group mask.
                conf.Hours1 = EasyUtil.registroToUInt32(ref registro_letto, 0);

                // Hour counter 2 reads DI2_flags again for its logic combo.
                registri.getReg_LenFromLabel("DI2_flags", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                flag_temp = registro_letto[0];

                readFlagsContaOre(ref comboBoxHours2LogicaAl, flag_temp);
                /***************************************************
                 * LETTURA FLAGS EVENTI CONFIGURAZIONE INGRESSO HOURS 2
                 ***************************************************/
                registri.getReg_LenFromLabel("flag_Hours2", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readFlagEventoAllarme(ref comboBoxHours2EnableAl, ref checkBoxHours2InviaSmsAl, ref checkBoxHours2InviaMailAl, ref checkBoxHours2EseguiComandoAl, ref registro_letto);

                /*************************************************************
                 * LETTURA OPERATORE DI ALLARME PER CONFIGURAZIONE INGRESSO HOURS 2
                 *************************************************************/
                //LETTURA PRIMO OPERATORE ALLARME SELEZIONATO
                registri.getReg_LenFromLabel("operatore_1_Hours2", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readOperatoreEvento(ref comboBoxHours2EnableAl, ref checkBoxHours2InviaSmsAl, ref checkBoxHours2InviaMailAl, ref checkBoxHours2EseguiComandoAl, ref comboBoxHours2ComandoAl, ref comboBoxHours2Comando2Al, ref comboBoxHours2Comando3Al, ref registro_letto);

                registri.getReg_LenFromLabel("flag_condizione_Hours2", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // Bit 7 of hour counter 2's condition sets its enable combo last.
                if ((registro_letto[0] & 0x80) == 0x80) comboBoxHours2EnableAl.SelectedIndex = 1;
                else comboBoxHours2EnableAl.SelectedIndex = 0;

                //LETTURA RITARDO RIENTRO ALLARME SELEZIONATO   
                registri.getReg_LenFromLabel("riarmo_Hours2", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownHours2InibAl.Value = registro_letto[0];

                registri.getReg_LenFromLabel("timeout_Hours2", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // As for counter 1, 3600 gives 1 and 3599 gives 0.
                numericUpDownHours2Soglia.Value = EasyUtil.registroToInt32(ref registro_letto, 0) / 3600;

                /******************************************************
                 * LETTURA TESTO EVENTO CONFIGURAZIONE INGRESSO HOURS 2
                 ******************************************************/
                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // Hour counter 2's text slot is MSG_Hours2.
                indirizzo += this.MSG_Hours2 * dimensione; // salta fino al testo Hours 2

                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxHours2TestoAl.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);
                /********************************************************
                 * LETTURA GRUPPI CONFIGURAZIONE INGRESSO HOURS 2
                 *******************************************************/
                registri.getReg_LenFromLabel("group_Hours2", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.Hours2 keeps hour counter 2's group mask.
                conf.Hours2 = EasyUtil.registroToUInt32(ref registro_letto, 0);

                // Hour counter 3 reads DI3_flags for its logic combo.
                registri.getReg_LenFromLabel("DI3_flags", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                flag_temp = registro_letto[0];
                readFlagsContaOre(ref comboBoxHours3LogicaAl, flag_temp);
                /***************************************************
                 * LETTURA FLAGS EVENTI CONFIGURAZIONE INGRESSO HOURS 3
                 ***************************************************/
                registri.getReg_LenFromLabel("flag_Hours3", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readFlagEventoAllarme(ref comboBoxHours3EnableAl, ref checkBoxHours3InviaSmsAl, ref checkBoxHours3InviaMailAl, ref checkBoxHours3EseguiComandoAl, ref registro_letto);

                /*************************************************************
                 * LETTURA OPERATORE DI ALLARME PER CONFIGURAZIONE INGRESSO HOURS 3
                 *************************************************************/
                //LETTURA PRIMO OPERATORE ALLARME SELEZIONATO
                registri.getReg_LenFromLabel("operatore_1_Hours3", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readOperatoreEvento(ref comboBoxHours3EnableAl, ref checkBoxHours3InviaSmsAl, ref checkBoxHours3InviaMailAl, ref checkBoxHours3EseguiComandoAl, ref comboBoxHours3ComandoAl, ref comboBoxHours3Comando2Al, ref comboBoxHours3Comando3Al, ref registro_letto);

                registri.getReg_LenFromLabel("flag_condizione_Hours3", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // Bit 7 of hour counter 3's condition sets its enable combo last.
                if ((registro_letto[0] & 0x80) == 0x80) comboBoxHours3EnableAl.SelectedIndex = 1;
                else comboBoxHours3EnableAl.SelectedIndex = 0;

                //LETTURA RITARDO RIENTRO ALLARME SELEZIONATO   
                registri.getReg_LenFromLabel("riarmo_Hours3", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownHours3InibAl.Value = registro_letto[0];

                registri.getReg_LenFromLabel("timeout_Hours3", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownHours3Soglia.Value = EasyUtil.registroToInt32(ref registro_letto, 0) / 3600;

                /******************************************************
                 * LETTURA TESTO EVENTO CONFIGURAZIONE INGRESSO HOURS 3
                 ******************************************************/
                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // Hour counter 3's text slot is MSG_Hours3.
                indirizzo += this.MSG_Hours3 * dimensione; // salta fino al testo Hours 3

                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxHours3TestoAl.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);
                /********************************************************
                 * LETTURA GRUPPI CONFIGURAZIONE INGRESSO HOURS 3
                 *******************************************************/
                registri.getReg_LenFromLabel("group_Hours3", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.Hours3 keeps hour counter 3's group mask.
                conf.Hours3 = EasyUtil.registroToUInt32(ref registro_letto, 0);

                // Hour counter 4 reads DI4_flags for its logic combo.
                registri.getReg_LenFromLabel("DI4_flags", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                flag_temp = registro_letto[0];
                readFlagsContaOre(ref comboBoxHours4LogicaAl, flag_temp);
                /***************************************************
                 * LETTURA FLAGS EVENTI CONFIGURAZIONE INGRESSO HOURS 4
                 ***************************************************/
                registri.getReg_LenFromLabel("flag_Hours4", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readFlagEventoAllarme(ref comboBoxHours4EnableAl, ref checkBoxHours4InviaSmsAl, ref checkBoxHours4InviaMailAl, ref checkBoxHours4EseguiComandoAl, ref registro_letto);

                /*************************************************************
                 * LETTURA OPERATORE DI ALLARME PER CONFIGURAZIONE INGRESSO HOURS 4
                 *************************************************************/
                //LETTURA PRIMO OPERATORE ALLARME SELEZIONATO
                registri.getReg_LenFromLabel("operatore_1_Hours4", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                readOperatoreEvento(ref comboBoxHours4EnableAl, ref checkBoxHours4InviaSmsAl, ref checkBoxHours4InviaMailAl, ref checkBoxHours4EseguiComandoAl, ref comboBoxHours4ComandoAl, ref comboBoxHours4Comando2Al, ref comboBoxHours4Comando3Al, ref registro_letto);

                registri.getReg_LenFromLabel("flag_condizione_Hours4", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // Bit 7 of hour counter 4's condition sets its enable combo last.
                if ((registro_letto[0] & 0x80) == 0x80) comboBoxHours4EnableAl.SelectedIndex = 1;
                else comboBoxHours4EnableAl.SelectedIndex = 0;

                //LETTURA RITARDO RIENTRO ALLARME SELEZIONATO   
                registri.getReg_LenFromLabel("riarmo_Hours4", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownHours4InibAl.Value = registro_letto[0];

                registri.getReg_LenFromLabel("timeout_Hours4", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                numericUpDownHours4Soglia.Value = EasyUtil.registroToInt32(ref registro_letto, 0) / 3600;

                /******************************************************
                 * LETTURA TESTO EVENTO CONFIGURAZIONE INGRESSO HOURS 4
                 ******************************************************/
                registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                // Hour counter 4's text slot is MSG_Hours4.
                indirizzo += this.MSG_Hours4 * dimensione; // salta fino al testo Hours 4

                registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                textBoxHours4TestoAl.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);
                /********************************************************
                 * LETTURA GRUPPI CONFIGURAZIONE INGRESSO HOURS 4
                 *******************************************************/
                registri.getReg_LenFromLabel("group_Hours4", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.Hours4 keeps hour counter 4's group mask.
                conf.Hours4 = EasyUtil.registroToUInt32(ref registro_letto, 0);

                // LETTURA FLAGS RTC
                registri.getReg_LenFromLabel("rtc_flags", ref indirizzo, ref dimensione);
                // The RTC flags take two registers.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // RTC and log flags are 32-bit across two registers and go through the signed
                // decode.
                flag_temp = EasyUtil.registroToInt32(ref registro_letto, 0);
                // flag_temp now carries a full 32-bit value, not a single register as in the
                // digital input sections.
                readModRTCFlags(flag_temp);

                // LETTURE LOG GENERALE
                registri.getReg_LenFromLabel("log_flags", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                flag_temp = EasyUtil.registroToInt32(ref registro_letto, 0);
                // readModLOGFlags receives the signed 32-bit log flags.
                readModLOGFlags(flag_temp);
                registri.getReg_LenFromLabel("log_group", ref indirizzo, ref dimensione);
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // conf.LogDest keeps the log destination group mask as an unsigned value.
                conf.LogDest = EasyUtil.registroToUInt32(ref registro_letto, 0);

                // LETTURE LOG VARIABILI
                foreach (DataTypes.Variable V in conf.ListaVariabili)
                {
                    // Variables whose names start with either digital prefix share io_din_flags,
                    // where bit 15 turns logging on. Every other variable is found by its label
                    // plus "_flags".
                    if ((V.nome.StartsWith(Easy_MyAlarm2.Properties.Resources.digitale1)) || (V.nome.StartsWith(Easy_MyAlarm2.Properties.Resources.digitale2)))
                    {
                        // Each digital variable makes its own read of the shared register, so
                        // every one of them gets the same enable.
                        registri.getReg_LenFromLabel("io_din_flags", ref indirizzo, ref dimensione);
                        registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                        // A variable is logged here when any bit of 0x8000 is set, which is just
                        // bit 15.
                        if ((registro_letto[0] & 0x8000) != 0) V.enable = true;
                        else V.enable = false;
                    }
                    else
                    {
                        // For example, a variable whose label is "temp" is looked up as
                        // "temp_flags".
                        registri.getReg_LenFromLabel(V.label + "_flags", ref indirizzo, ref dimensione);
                        registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                        if (registro_letto.Length == 0)
                        {
                            rcvModbusError(null);
                            return false;
                        }
                        // Each variable's flag register is decoded per variable by
                        // readVariabileLogFlag.
                        V.enable = readVariabileLogFlag(V, registro_letto[0]);
                    }
                }

                // Checkpoint 95 follows the log settings.
                bar.Value = 95;

                // LETTURA TIMER PERIODICI
                registri.getReg_LenFromLabel("timer1_flags", ref indirizzo, ref dimensione);
                // Periodic timer records are 12 registers each.
                registro_letto = mRtu.Read_Holding_Registers(indirizzo, 12);
                // Timer 1's record is read outside the myApp.codice checks below, so it is loaded
                // whatever bits myApp.codice holds.
                if (registro_letto.Length == 0)
                {
                    rcvModbusError(null);
                    return false;
                }
                // Timer 1 is always read and always marked enabled. The updated copy is put back
                // at index 0 so conf.timers holds it in place of the old entry.
                DataTypes.clsTimerPeriodo t = (DataTypes.clsTimerPeriodo)(conf.timers[0]);
                // t is passed by ref, so setTimerPeriodico can update or replace it before it goes
                // back into the list.
                setTimerPeriodico(registro_letto, ref t);
                t.enabled = true;
                conf.timers.RemoveAt(0);
                conf.timers.Insert(0, (DataTypes.iTimer)t);

                // readLogTimer runs after timer 1 is stored, so it sees the values just read.
                readLogTimer();



                // x runs across both timer loops, carrying on from the periodic count into the
                // calendar range.
                int x;
                // LETTURA TIMER PERIODICI E CALENDARI
                if ((myApp.codice & 0xFFFF) != 0)
                {
                    EasyUtil.redim(ref registro_letto, 12, false);
                    // Periodic timers occupy list slots 1 to numTimerPeriodici - 1 and are named
                    // from "timer2". The name number is always the slot index plus 1.
                    for (x = 1; x < numTimerPeriodici; x++)
                    {
                        // The cast needs slots 1 to numTimerPeriodici - 1 to hold periodic timers;
                        // any other type there throws into the outer catch.
                        DataTypes.clsTimerPeriodo tp = (DataTypes.clsTimerPeriodo)(conf.timers[x]);
                        registri.getReg_LenFromLabel("timer" + (x + 1).ToString() + "_flags", ref indirizzo, ref dimensione);
                        registro_letto = mRtu.Read_Holding_Registers(indirizzo, 12);
                        if (registro_letto.Length == 0)
                        {
                            rcvModbusError(null);
                            return false;
                        }
                        // setTimerPeriodico decodes the 12-register record before the two action
                        // reads below add to tp.
                        setTimerPeriodico(registro_letto, ref tp);
                        // For x = 1 this looks up "timer2_TriggerAction1".
                        registri.getReg_LenFromLabel("timer" + (x + 1).ToString() + "_TriggerAction1", ref indirizzo, ref dimensione);
                        registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                        if (registro_letto.Length == 0)
                        {
                            rcvModbusError(null);
                            return false;
                        }
                        // Each periodic timer has two 32-bit trigger actions in separate register
                        // pairs.
                        tp.action1 = EasyUtil.registroToUInt32(ref registro_letto, 0);

                        registri.getReg_LenFromLabel("timer" + (x + 1).ToString() + "_TriggerAction2", ref indirizzo, ref dimensione);
                        registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                        if (registro_letto.Length == 0)
                        {
                            rcvModbusError(null);
                            return false;
                        }
                        // The second trigger action is stored in the same way as the first.
                        tp.action2 = EasyUtil.registroToUInt32(ref registro_letto, 0);
                    }

                    EasyUtil.redim(ref registro_letto, 62, false);
                    // Calendar timers follow the periodic ones in the same list and the same
                    // naming. For example, with 4 periodic timers the first calendar is slot 4,
                    // named "timer5".
                    for (x = numTimerPeriodici; x < (numTimerCalendari + numTimerPeriodici); x++)
                    {
                        // In the same way, this cast needs calendar timers in the slots from
                        // numTimerPeriodici onward.
                        DataTypes.clsTimerCalendario tc = (DataTypes.clsTimerCalendario)(conf.timers[x]);
                        registri.getReg_LenFromLabel("timer" + (x + 1).ToString() + "_flags", ref indirizzo, ref dimensione);
                        // Each calendar record is 62 registers: flags, run log level, seven day
                        // actions of 8 registers each starting with Sunday at offset 2, then start
                        // at 58 and stop at 60 as 32-bit values.
                        registro_letto = mRtu.Read_Holding_Registers(indirizzo, 62);
                        if (registro_letto.Length == 0)
                        {
                            rcvModbusError(null);
                            return false;
                        }
                        // flags and runLogLevel are taken raw from offsets 0 and 1.
                        tc.flags = registro_letto[0];
                        tc.runLogLevel = registro_letto[1];
                        tc.dom_act = regToTimerAction(registro_letto, 2);
                        tc.lun_act = regToTimerAction(registro_letto, 10);
                        tc.mar_act = regToTimerAction(registro_letto, 18);
                        tc.mer_act = regToTimerAction(registro_letto, 26);
                        tc.gio_act = regToTimerAction(registro_letto, 34);
                        tc.ven_act = regToTimerAction(registro_letto, 42);
                        // Saturday's action at offset 50 runs up to offset 57, just before start
                        // at 58.
                        tc.sab_act = regToTimerAction(registro_letto, 50);
                        // start uses offsets 58 and 59 and stop uses 60 and 61, the last four of
                        // the 62 registers.
                        tc.start = EasyUtil.registroToUInt32(ref registro_letto, 58);
                        tc.stop = EasyUtil.registroToUInt32(ref registro_letto, 60);

                        // For a calendar in slot 4 this looks up "timer5_CalendarAction1".
                        registri.getReg_LenFromLabel("timer" + (x + 1).ToString() + "_CalendarAction1", ref indirizzo, ref dimensione);
                        registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                        if (registro_letto.Length == 0)
                        {
                            rcvModbusError(null);
                            return false;
                        }
                        tc.action1 = EasyUtil.registroToUInt32(ref registro_letto, 0);

                        registri.getReg_LenFromLabel("timer" + (x + 1).ToString() + "_CalendarAction2", ref indirizzo, ref dimensione);
                        registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                        if (registro_letto.Length == 0)
                        {
                            rcvModbusError(null);
                            return false;
                        }
                        // Each calendar's two actions are stored unsigned.
                        tc.action2 = EasyUtil.registroToUInt32(ref registro_letto, 0);
                    }

                    // The timer grid is rebuilt only when this section ran, so without it the grid
                    // keeps its earlier content.
                    conf.buildDataGridViewTimer(ref dataGridViewTimers);
                }

                // The pool section runs only when bit 0x4000 of myApp.codice is set. It reads
                // analog input 1's registers again into the pool controls.
                if ((myApp.codice & 0x004000) != 0)
                {
                    // LETTURA CONFIGURAZIONE INGRESSO PISCINA
                    registri.getReg_LenFromLabel("AI1_flags", ref indirizzo, ref dimensione);
                    // Only bit 0 of these flags is used here, to set the pool scale type.
                    registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                    if (registro_letto.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    comboBoxScalaPiscina.SelectedIndex = registro_letto[0] & 1;//0 - 4-20mA  1 - 0-10V                 

                    // Lettura configurazione scala ingresso analogico
                    registri.getReg_LenFromLabel("anin1startscala", ref indirizzo, ref dimensione);
                    // The same four-register scale block as analog input 1 is read into the pool
                    // controls.
                    registro_letto = mRtu.Read_Holding_Registers(indirizzo, 4);
                    if (registro_letto.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    // The pool scale always assumes 1 decimal, whatever decimals the input stores.
                    // For example, 255 shows as 25.5 degrees.
                    tmpAbilitaScala = 1;
                    // A value outside a control's range makes all four pool scale controls show 0
                    // instead of aborting the load.
                    try
                    {
                        // The current ends use 1000, as for the analog input, so 4000 shows as
                        // 4.000.
                        numericUpDownStartScalaAmperePiscina.Value = (decimal)((short)registro_letto[0]) / (decimal)1000.0;
                        numericUpDownStartScalaGradiPiscina.Value = (decimal)((short)registro_letto[1]) / (decimal)EasyUtil.power(10, tmpAbilitaScala);
                        numericUpDownStopScalaAmperePiscina.Value = (decimal)((short)registro_letto[2]) / (decimal)1000.0;
                        numericUpDownStopScalaGradiPiscina.Value = (decimal)((short)registro_letto[3]) / (decimal)EasyUtil.power(10, tmpAbilitaScala);
                    }
                    catch (Exception)
                    {
                        // All four are zeroed, including any that were already set before the
                        // exception.
                        numericUpDownStartScalaAmperePiscina.Value = new decimal(0);
                        numericUpDownStartScalaGradiPiscina.Value = new decimal(0);
                        numericUpDownStopScalaAmperePiscina.Value = new decimal(0);
                        numericUpDownStopScalaGradiPiscina.Value = new decimal(0);
                    }

                    // Lettura flag da configurazione - V1
                    registri.getReg_LenFromLabel("log_ctrl_1", ref indirizzo, ref dimensione);
                    // Each pool control block is 4 registers, with the flags first and the float
                    // at offset 2.
                    registro_letto = mRtu.Read_Holding_Registers(indirizzo, 4);
                    if (registro_letto.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }

                    // A setpoint is shown only when all four bits 0x0080, 0x0100, 0x0200 and
                    // 0x0002 are set. Otherwise the control shows its minimum. The float sits at
                    // offset 2.
                    if ((registro_letto[0] & (0x0080 | 0x0100 | 0x0200 | 0x0002)) == (0x0080 | 0x0100 | 0x0200 | 0x0002))
                    {
                        EasyUtil.floatRegisterToNumeric(ref registro_letto, ref numericUpDownSogliaMinPiscina, 2, 1);
                    }
                    else numericUpDownSogliaMinPiscina.Value = numericUpDownSogliaMinPiscina.Minimum;

                    // Lettura flag da configurazione - V2
                    registri.getReg_LenFromLabel("log_ctrl_2", ref indirizzo, ref dimensione);
                    registro_letto = mRtu.Read_Holding_Registers(indirizzo, 4);
                    if (registro_letto.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    // The low threshold follows the same rule that all four bits must be set.
                    if ((registro_letto[0] & (0x0080 | 0x0100 | 0x0200 | 0x0002)) == (0x0080 | 0x0100 | 0x0200 | 0x0002))
                    {
                        EasyUtil.floatRegisterToNumeric(ref registro_letto, ref numericUpDownSogliaLowPiscina, 2, 1);
                    }
                    else numericUpDownSogliaLowPiscina.Value = numericUpDownSogliaLowPiscina.Minimum;

                    // Lettura flag da configurazione - V3
                    registri.getReg_LenFromLabel("log_ctrl_3", ref indirizzo, ref dimensione);
                    registro_letto = mRtu.Read_Holding_Registers(indirizzo, 4);
                    if (registro_letto.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    // The high threshold follows the same rule that all four bits must be set.
                    if ((registro_letto[0] & (0x0080 | 0x0100 | 0x0200 | 0x0002)) == (0x0080 | 0x0100 | 0x0200 | 0x0002))
                    {
                        EasyUtil.floatRegisterToNumeric(ref registro_letto, ref numericUpDownSogliaHighPiscina, 2, 1);
                    }
                    else numericUpDownSogliaHighPiscina.Value = numericUpDownSogliaHighPiscina.Minimum;

                    // Lettura flag da configurazione - V4
                    registri.getReg_LenFromLabel("log_ctrl_4", ref indirizzo, ref dimensione);
                    registro_letto = mRtu.Read_Holding_Registers(indirizzo, 4);
                    if (registro_letto.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    // The maximum threshold follows the same rule that all four bits must be set.
                    if ((registro_letto[0] & (0x0080 | 0x0100 | 0x0200 | 0x0002)) == (0x0080 | 0x0100 | 0x0200 | 0x0002))
                    {
                        EasyUtil.floatRegisterToNumeric(ref registro_letto, ref numericUpDownSogliaMaxPiscina, 2, 1);
                    }
                    else numericUpDownSogliaMaxPiscina.Value = numericUpDownSogliaMaxPiscina.Minimum;

                    registri.getReg_LenFromLabel("flag_ev_piscina", ref indirizzo, ref dimensione);
                    // Eight registers are read, but only the first two are tested.
                    registro_letto = mRtu.Read_Holding_Registers(indirizzo, 8);
                    if (registro_letto.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    // Pool control shows as enabled only when bit 15 of the second register is set
                    // and the low four bits of the first are all set.
                    if ((registro_letto[1] & (0x8000)) == (0x8000) && (registro_letto[0] & (0x0008 | 0x0004 | 0x0002 | 0x0001)) == (0x0008 | 0x0004 | 0x0002 | 0x0001)) comboBoxAbilitaControlloPiscina.SelectedIndex = 1;
                    else comboBoxAbilitaControlloPiscina.SelectedIndex = 0;

                    // Lettura flag da configurazione - V1 uscita pompa
                    registri.getReg_LenFromLabel("flag_operatore_1_piscina", ref indirizzo, ref dimensione);
                    // The pump output and the first run time both come from this 4-register block.
                    registro_letto = mRtu.Read_Holding_Registers(indirizzo, 4);
                    if (registro_letto.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    // Output index 0 is chosen only when bits 0x0200, 0x0004 and 0x0001 of the
                    // fourth register are all set. Any other pattern selects index 1.
                    if ((registro_letto[3] & (0x0200 | 0x0004 | 0x0001)) == (0x0200 | 0x0004 | 0x0001)) comboBoxUscitaPompaPiscina.SelectedIndex = 0;
                    else comboBoxUscitaPompaPiscina.SelectedIndex = 1;

                    // Lettura tempi accensione filtro - V1
                    numericUpDownOreAccensionePiscina1.Value = (decimal)registro_letto[2] * ((decimal)24 / numericUpDownAccensioniPompaPiscina.Value) / (decimal)1000;

                    // Lettura tempi accensione filtro - V2 
                    registri.getReg_LenFromLabel("flag_operatore_2_piscina", ref indirizzo, ref dimensione);
                    // The second run time is at offset 2 of its own block.
                    registro_letto = mRtu.Read_Holding_Registers(indirizzo, 4);
                    if (registro_letto.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }

                    // Hours per run are the stored value times 24 divided by the number of daily
                    // starts, then by 1000. For example, 6000 with 4 starts gives 6000 × 6 / 1000
                    // = 36. The number of starts is read from the control's current value.
                    numericUpDownOreAccensionePiscina2.Value = (decimal)registro_letto[2] * ((decimal)24 / numericUpDownAccensioniPompaPiscina.Value) / (decimal)1000;

                    // Lettura tempi accensione filtro - V3
                    registri.getReg_LenFromLabel("flag_operatore_3_piscina", ref indirizzo, ref dimensione);
                    registro_letto = mRtu.Read_Holding_Registers(indirizzo, 4);
                    if (registro_letto.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    // The third run time uses the same formula, with the starts count taken from
                    // the control.
                    numericUpDownOreAccensionePiscina3.Value = (decimal)registro_letto[2] * ((decimal)24 / numericUpDownAccensioniPompaPiscina.Value) / (decimal)1000;

                    // Lettura tempi accensione filtro - V4
                    registri.getReg_LenFromLabel("flag_operatore_4_piscina", ref indirizzo, ref dimensione);
                    registro_letto = mRtu.Read_Holding_Registers(indirizzo, 4);
                    if (registro_letto.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    // The fourth run time uses the same formula.
                    numericUpDownOreAccensionePiscina4.Value = (decimal)registro_letto[2] * ((decimal)24 / numericUpDownAccensioniPompaPiscina.Value) / (decimal)1000;

                    // Lettura tempi accensione filtro - V5
                    registri.getReg_LenFromLabel("flag_operatore_5_piscina", ref indirizzo, ref dimensione);
                    registro_letto = mRtu.Read_Holding_Registers(indirizzo, 4);
                    if (registro_letto.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    // The fifth run time uses the same formula.
                    numericUpDownOreAccensionePiscina5.Value = (decimal)registro_letto[2] * ((decimal)24 / numericUpDownAccensioniPompaPiscina.Value) / (decimal)1000;

                    // The pump timers are read after all five run times are set.
                    readTimerPompaPiscina();

                    // Offset luci on e off alba tramonto
                    registri.getReg_LenFromLabel("offset_albatramonto", ref indirizzo, ref dimensione);
                    // Eight registers are read, but only offsets 0 and 1 are used, for the off and
                    // on offsets.
                    registro_letto = mRtu.Read_Holding_Registers(indirizzo, 8);
                    if (registro_letto.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    // Light offsets are signed, so each register is cast to short. For example,
                    // 0xFFE2 shows as -30.
                    numericUpDownOffsetLuciOff.Value = (short)registro_letto[0];
                    // The on offset is the second register.
                    numericUpDownOffsetLuciOn.Value = (short)registro_letto[1];

                    // The light timers are read only when both light combos agree: index 0 uses
                    // the plain light timers and index 1 uses dawn and dusk. Any mixed setting
                    // reads neither.
                    if (comboBox_luci_on.SelectedIndex == 0 && comboBox_luci_off.SelectedIndex == 0)
                        readTimerLuciPiscina();
                    else if (comboBox_luci_on.SelectedIndex == 1 && comboBox_luci_off.SelectedIndex == 1)
                    {
                        // Lettura flag funzionamento uscita luci alba-tramonto
                        registri.getReg_LenFromLabel("flag_operatore_1_albatramonto", ref indirizzo, ref dimensione);
                        registro_letto = mRtu.Read_Holding_Registers(indirizzo, 4);
                        // The output is picked by matching the 32-bit value at offset 2 against
                        // two fixed codes. Any other value leaves the combo unchanged.
                        if (EasyUtil.registroToInt32(ref registro_letto, 2) == 0x2000010)
                            comboBoxUscitaLuciPiscina.SelectedIndex = 0;
                        else if (EasyUtil.registroToInt32(ref registro_letto, 2) == 0x2001000)
                            comboBoxUscitaLuciPiscina.SelectedIndex = 1;


                        // The dawn and dusk timers are read after the output combo is set.
                        readTimerLuciAlba();
                        readTimerLuciTramonto();
                    }
                }

                //Lettura del blocco di configurazione allarme corrente storico
                if ((myApp.codice & 0x0010) != 0)
                {
                    // The stored-current block runs only when bit 0x0010 of myApp.codice is set.
                    registri.getReg_LenFromLabel("log_ctrl_CorrStr", ref indirizzo, ref dimensione);
                    // The stored-current block is 4 registers: flags, a control word and a float
                    // at offset 2.
                    registro_letto = mRtu.Read_Holding_Registers(indirizzo, 4);
                    if (registro_letto.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }

                    // Enabled requires bit 7 of the first register and a second register equal to
                    // exactly 0x200.
                    if ((registro_letto[0] & 0x80) == 0x80 && registro_letto[1] == 0x200) comboBoxCorrStrEnable.SelectedIndex = 1;
                    else comboBoxCorrStrEnable.SelectedIndex = 0;

                    // The current threshold is the float at offset 2, converted with a scale of
                    // 1000.
                    EasyUtil.floatRegisterToNumeric(ref registro_letto, ref numericUpDownCorrStrSoglia, 2, 1000);

                    //LETTURA FLAGS EVENTI CORRENTE
                    registri.getReg_LenFromLabel("flag_CorrStr", ref indirizzo, ref dimensione);
                    registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                    if (registro_letto.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    // The enable combo set just above is updated again here and by the operator
                    // block that follows.
                    readFlagEventoAllarme(ref comboBoxCorrStrEnable, ref checkBoxCorrStrInviaSms, ref checkBoxCorrStrInviaMail, ref checkBoxCorrStrExeAct, ref registro_letto);

                    /*********************************************************
                     * Lettura operatore 1 di Corrente
                     ********************************************************/
                    registri.getReg_LenFromLabel("operatore_1_CorrStr", ref indirizzo, ref dimensione);
                    registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                    if (registro_letto.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    // The ninth argument here is the current alarm's inhibit combo.
                    readOperatoreEvento(ref comboBoxCorrStrEnable, ref checkBoxCorrStrInviaSms, ref checkBoxCorrStrInviaMail, ref checkBoxCorrStrExeAct, ref comboBoxCorrStrCommand1, ref comboBoxCorrStrCommand2, ref comboBoxCorrStrCommand3, ref registro_letto, ref comboBoxCorrStrInib);

                    /*********************************************************
                     * Lettura Ritardo Allarme allarme di rientro da Corrente
                     ********************************************************/
                    registri.getReg_LenFromLabel("inib_CorrStr", ref indirizzo, ref dimensione);
                    registro_letto = mRtu.Read_Holding_Registers(indirizzo, 1);
                    if (registro_letto.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    // The inhibit time is unscaled.
                    numericUpDownCorrStrInib.Value = registro_letto[0];

                    registri.getReg_LenFromLabel("messaggi", ref indirizzo, ref dimensione);
                    // The current alarm's text slot is MSG_CorrStr_myalm2.
                    indirizzo += dimensione * this.MSG_CorrStr_myalm2;
                    registro_letto = mRtu.Read_Holding_Registers(indirizzo, dimensione);
                    if (registro_letto.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    textBoxCorrStrTesto.Text = EasyUtil.registroToStringa(dimensione, ref registro_letto);

                    registri.getReg_LenFromLabel("group_CorrStr", ref indirizzo, ref dimensione);
                    registro_letto = mRtu.Read_Holding_Registers(indirizzo, 2);
                    if (registro_letto.Length == 0)
                    {
                        rcvModbusError(null);
                        return false;
                    }
                    // conf.CorrStr keeps the current alarm's group mask.
                    conf.CorrStr = EasyUtil.registroToUInt32(ref registro_letto, 0);
                }

                // The contact and log-variable grids are rebuilt only after every read has
                // succeeded, so an aborted load leaves them as they were.
                conf.buildDataGridViewContatti(dataGridViewNumeri, conf.phoneNum);
                conf.buildDataGridViewContatti(dataGridViewMail, conf.mailAdd);
                // conf.readModbus is passed along with the variable list when the log grid is
                // rebuilt.
                conf.buildDataGridViewLogVariabili(dataGridViewLogVariabili, conf.ListaVariabili, conf.readModbus);

                // The bar reaches 100 only here, after every grid has been rebuilt.
                bar.Value = 100;

                // The port is closed only on this success path.
                mCom.Serial_Close();

                // The success message is shown before true is returned, with the form itself
                // passed to visualizzaMsg.
                EasyUtil.visualizzaMsg(Easy_MyAlarm2.Properties.Resources.ReadOK, this);
                return true;
            }
            catch (Exception ex)
            {
                // Any exception, including a value a control rejects, ends the load here with the
                // same error report as a failed read.
                rcvModbusError(ex);
                // Callers get false here, as for a failed read, so the return value alone does not
                // tell an exception from an empty read.
                return false;
            }
        }
    }
}
