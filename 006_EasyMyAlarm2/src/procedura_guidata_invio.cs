/*
 * Sends the wizard form's settings to the device as Modbus RTU register writes, over the serial
 * port in mCom and through the RTU layer in mRtu. Most fields follow one path. The start register
 * and length are looked up by label in registri. The control's value is packed by EasyUtil or by
 * one of the form's set and send helpers into the shared int array buffer or the int n. Then it is
 * written. Sections for optional features run only when bits of myApp.codice and the matching
 * enable controls allow it. Many registers are read from the device first, so that only the bits
 * the form owns change. The configuration writes sit between commands to register 9000, and only
 * the success path closes the port.
 */
using System;
using System.Windows.Forms;
using System.IO.Ports;
using System.Diagnostics;

using Easy_MyAlarm2.DataTypes;
using Easy_MyAlarm2;


namespace Easy_MyAlarm2
{
    public partial class procedura_guidata : Form
    {

        /// <summary>
        /// Pushes the whole wizard configuration to the device over Modbus RTU, in a fixed order.
        /// Every write is checked: an empty response counts as a failure, and the method then
        /// reports it through sendModbusError and returns false. `sh` decides whether the success
        /// message and error messages are shown to the user. The bar moves through fixed
        /// checkpoints from 2 to 100, and txtTime collects the elapsed time at each checkpoint.
        /// </summary>
        bool sendModbus(ref ProgressBar bar, bool sh = true)
        {

            // The stopwatch is only used for the timing lines added to txtTime.
            Stopwatch w = new Stopwatch();
            w.Start();
            TimeSpan elapsed = new TimeSpan();
            // txtTime is emptied so it shows only this run's checkpoints. Each checkpoint appends
            // a newline before its time, so the text always starts with a blank first line. A run
            // that fails partway leaves the times of every checkpoint it passed, which shows
            // roughly where it stopped.
            txtTime.Text = "";

            // The whole sequence, from opening the port to the final Run command, sits in one try
            // block, so an exception at any step lands in the single catch at the end. Only the
            // success path reaches Serial_Close. The early returns and the catch leave the port as
            // it is. The next call closes it at the top before opening it again with the settings
            // below.
            try
            {
                // The port is closed first so that Serial_Open always starts from a fresh port
                // with the settings below.
                if (mCom.Serial_isOpen())
                    mCom.Serial_Close();
                // Link settings are 115200 baud, 8 data bits, no parity, one stop bit and no
                // handshake.
                mCom.Serial_Open(com, 115200, Parity.None, 8, StopBits.One, 300, Handshake.None);
                // The RTU layer is given the open port. Every request goes to slave address 1,
                // waits up to 1000 per attempt, and is retried 3 times.
                mRtu.Modbus_setSerial(ref mCom);
                // These three settings are assigned after Modbus_setSerial and before the first
                // request. They therefore govern every request of this run, including the opening
                // command to register 9000 and the reads used for read-modify-write further down.
                mRtu.nRetry = 3;
                mRtu.Address = 1;
                mRtu.Timeout = 1000;
                // DTR and RTS are raised only once the port is open. If the open failed, nothing
                // has been sent yet and the method gives up.
                if (mCom.Serial_isOpen())
                {
                    // Both lines are raised once per run, right after the open. Nothing later in
                    // this method lowers them.
                    mCom.setDTR(true);
                    mCom.setRTS(true);
                }
                else
                {
                    // Unlike the write failures below, this path returns false without calling
                    // sendModbusError. The caller sees only the false result, whatever sh says.
                    return false; // esci con errore....
                }

                // -----  scrittura configurazione -------
                int[] buffer;
                // risposta is only ever tested for length, and its contents are never read. buffer
                // is reassigned or resized by almost every step and carries no meaning from one
                // field to the next. Each step must therefore fill it before writing.
                byte[] risposta;
                int n;
                // l and h are overwritten by every label lookup before they are used, so their
                // initial 0 values never reach a write.
                int l = 0;
                int h = 0;

                // Set when the digital-input type combo is on index 1. It is passed to every
                // action-code conversion below, so ring and quick commands are encoded
                // consistently with it.
                bool inConvers = false;
                if (comboBoxTipoDigIn.SelectedIndex == 1) inConvers = true;


                // Value 4 goes to register 9000 before any configuration register is touched. The
                // remaining writes depend on this command having been accepted, so it must stay
                // first.
                risposta = mRtu.Write_Single_Register(9000, 4); // save eprom SPLC499
                // This check-and-return pattern follows every write below. Registers the device
                // has already accepted stay written, so a failure halfway leaves a mix of new and
                // old settings on the device. The whole sequence has to run again from the start
                // to complete it.
                if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                // sendModData produces the block written as 5 registers starting at 9000.
                buffer = sendModData();
                // The block starts at 9000 itself, so its first word lands on the register that
                // just received the value 4. The count 5 is fixed here, so sendModData must fill
                // at least 5 entries. Changing either the block size or its start means changing
                // this call too.
                risposta = mRtu.Write_Multiple_Register(9000, 5, ref buffer);
                if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                // Pulse times are written exactly as entered, with no scaling.
                l = registri.getRegFromLabel("DO1_pulsetime");
                // The decimal Value is cast to int, which truncates toward zero: 2.9 becomes 2.
                // The same cast turns every whole-number field below into a register value, so
                // fractions typed into those controls never reach the device.
                n = (int)numericUpDownDigIn1TempoComandoAl.Value;
                risposta = mRtu.Write_Single_Register(l, n);
                if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                // Each output's pulse time is looked up by its own label instead of being assumed
                // to follow DO1_pulsetime. Only the register table decides both addresses, so the
                // two can move independently if the table changes.
                l = registri.getRegFromLabel("DO2_pulsetime");
                n = (int)numericUpDownDigIn1TempoComando2Al.Value;
                risposta = mRtu.Write_Single_Register(l, n);
                if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                // sendModGSMFlags builds the whole SIM flag register from the form. Nothing is
                // read from the device first, so every bit in simFlags is replaced by what the
                // form holds. The call comes before the lookup, but the order does not matter
                // because l is local to this method.
                n = sendModGSMFlags();
                l = registri.getRegFromLabel("simFlags");
                risposta = mRtu.Write_Single_Register(l, n);
                if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                // l receives the start register and h the register count for the label. The text
                // is packed into exactly h registers, so the device field length sets the limit,
                // not the textbox.
                registri.getReg_LenFromLabel("textPinCodeSIM", ref l, ref h);
                // buffer is reused for every string write. stringaToRegistro resizes it to h, so
                // its contents after this call must not be relied on for other fields.
                EasyUtil.stringaToRegistro(textPinCodeSIM.Text, h, ref buffer);
                // The count sent is the same h used for packing, so the text and the write length
                // always agree. Changing one without the other would send a field cut short or
                // padded into the next register.
                risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                // The timezone value is stored in the register labelled for the operator combo.
                n = setModTimezone();
                l = registri.getRegFromLabel("comboOperatoreSIM");
                risposta = mRtu.Write_Single_Register(l, n);
                if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                // The service centre, credit number, credit SMS, APN, APN user and APN password
                // below each repeat the same three steps. Each looks up its start and length,
                // packs its text into h registers and writes h registers. Every field has its own
                // length in the table, so one field's limit says nothing about the others.
                registri.getReg_LenFromLabel("txtCentroServiziSIM", ref l, ref h);
                EasyUtil.stringaToRegistro(txtCentroServiziSIM.Text, h, ref buffer);
                risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                registri.getReg_LenFromLabel("txtCreditoNumSIM", ref l, ref h);
                EasyUtil.stringaToRegistro(txtCreditoNumSIM.Text, h, ref buffer);
                risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                registri.getReg_LenFromLabel("txtCreditSmsSIM", ref l, ref h);
                EasyUtil.stringaToRegistro(txtCreditSmsSIM.Text, h, ref buffer);
                risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                registri.getReg_LenFromLabel("txtApnGprsSIM", ref l, ref h);
                EasyUtil.stringaToRegistro(txtApnGprsSIM.Text, h, ref buffer);
                risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                registri.getReg_LenFromLabel("txtApnGprsUserSIM", ref l, ref h);
                EasyUtil.stringaToRegistro(txtApnGprsUserSIM.Text, h, ref buffer);
                risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                // The APN password is packed like any other text field, with no special handling.
                // It travels in the same register format as the visible fields.
                registri.getReg_LenFromLabel("txtApnGprsPasswordSIM", ref l, ref h);
                EasyUtil.stringaToRegistro(txtApnGprsPasswordSIM.Text, h, ref buffer);
                risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                if (risposta.Length == 0) { sendModbusError(null, sh); return false; }


                // The write below sends h registers from a buffer filled with one 32-bit value.
                // The table entry for ring_action must therefore be 2 registers long for the value
                // and the write count to match.
                registri.getReg_LenFromLabel("ring_action", ref l, ref h);
                // The three ring actions are OR-ed into one 32-bit action word and written as two
                // registers. The three codes are expected to occupy separate bits; overlapping
                // bits would merge.
                buffer = EasyUtil.Uint32ToRegistro((uint)(conf.getActionCode(ref comboBoxRingCommand1, ref conf.azioniOut1, inConvers) | conf.getActionCode(ref comboBoxRingCommand2, ref conf.azioniOut2, inConvers) | conf.getActionCode(ref comboBoxRingCommand3, ref conf.azioniMisc, inConvers)));
                // buffer here is the array returned by Uint32ToRegistro. It replaces the one left
                // by the last string write, so the string data does not leak into the action word.
                risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                //scrittura manuale tempo banda squillo
                registri.getReg_LenFromLabel("ring_durata", ref l, ref h);
                // The ring duration is a fixed 40. It does not come from any control.
                n = 40;
                // Only l is used from the ring_durata lookup. A single register is written
                // whatever h the table gives.
                risposta = mRtu.Write_Single_Register(l, n);
                if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                // The buffer is resized to 4 registers while keeping its contents. Each coordinate
                // then takes two registers: latitude in 0-1 and longitude in 2-3.
                EasyUtil.redim(ref buffer, 4, true);
                //invio coordinate
                registri.getReg_LenFromLabel("coordinate", ref l, ref h);
                // The last argument is the scale factor that the correlation threshold later
                // passes as 1000. Here it is 1, so latitude and longitude are sent as floats
                // without scaling. The offsets 0 and 2 place each float in its own pair of
                // registers.
                EasyUtil.numericToFloatRegister(ref buffer, ref numericUpDownLatitudine, 0, 1);
                EasyUtil.numericToFloatRegister(ref buffer, ref numericUpDownLongitudine, 2, 1);
                // The count 4 is fixed instead of taken from h, so the coordinate entry's length
                // in the table is not used for this write.
                risposta = mRtu.Write_Multiple_Register(l, 4, ref buffer);
                if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                // The progress values are fixed checkpoints and do not track how many registers
                // each section sends. A skipped section still moves the bar to its value, so the
                // bar shows position in the sequence, not work done.
                bar.Value = 2;
                elapsed = w.Elapsed;
                // The time appended is the total since the start, not the duration of the section
                // just finished. Subtracting two consecutive lines gives the time one section
                // took.
                txtTime.Text += Environment.NewLine + elapsed.ToString();

                // E-mail settings are sent only when support is enabled (index 1). Otherwise the
                // device keeps its current e-mail registers.
                if (ComboBoxEnableSupportoEmail.SelectedIndex == 1)
                {
                    //invio flags SMTP
                    n = sendModSMTPFlags();
                    // Like simFlags, smtpFlags is looked up with getRegFromLabel, which returns
                    // only an address, because the whole SMTP flag set fits in one register.
                    l = registri.getRegFromLabel("smtpFlags");
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    //invio mailAddress
                    registri.getReg_LenFromLabel("TextBoxMailAddress", ref l, ref h);
                    // The mail address, SMTP server, user and password are each packed into their
                    // own table length h, so each field has its own device limit. The writes go in
                    // a fixed order, and a failure on any of them stops the run before the POP3
                    // settings.
                    EasyUtil.stringaToRegistro(TextBoxMailAddress.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    //invio smtp server
                    registri.getReg_LenFromLabel("TextBoxSMTPserver", ref l, ref h);
                    EasyUtil.stringaToRegistro(TextBoxSMTPserver.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    //invio porta smtp
                    registri.getReg_LenFromLabel("numericUpDownSMTPporta", ref l, ref h);
                    // The SMTP port goes out as a single register, so a value above 65535 would
                    // not fit.
                    n = (int)numericUpDownSMTPporta.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    //invio smtp user
                    registri.getReg_LenFromLabel("TextBoxSMTPuser", ref l, ref h);
                    EasyUtil.stringaToRegistro(TextBoxSMTPuser.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    //invio smtp password
                    registri.getReg_LenFromLabel("TextBoxSMTPpassword", ref l, ref h);
                    EasyUtil.stringaToRegistro(TextBoxSMTPpassword.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }


                    //invio flags POP
                    n = sendModPOP3Flags();
                    // The POP3 flags are built only inside this branch. When e-mail support is
                    // off, sendModPOP3Flags is never called and popFlags keeps its device value.
                    l = registri.getRegFromLabel("popFlags");
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    //invio pop3 server
                    registri.getReg_LenFromLabel("TextBoxPOPserver", ref l, ref h);
                    EasyUtil.stringaToRegistro(TextBoxPOPserver.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    //invio porta pop3
                    registri.getReg_LenFromLabel("numericUpDownPOPporta", ref l, ref h);
                    // h from the port lookup is not used. The POP3 port, like the SMTP port,
                    // always takes one register.
                    n = (int)numericUpDownPOPporta.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    //invio pop3 user
                    registri.getReg_LenFromLabel("TextBoxPOPuser", ref l, ref h);
                    EasyUtil.stringaToRegistro(TextBoxPOPuser.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    //invio pop3 password
                    registri.getReg_LenFromLabel("TextBoxPOPpassword", ref l, ref h);
                    EasyUtil.stringaToRegistro(TextBoxPOPpassword.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                }

                // The bar reaches 5 whether or not the e-mail branch ran.
                bar.Value = 5;
                elapsed = w.Elapsed;
                txtTime.Text += Environment.NewLine + elapsed.ToString();

                // FTP is sent only when bit 0 or bit 1 of the device code is set and FTP is
                // enabled in the form.
                if ((myApp.codice & 3) != 0 && comboBoxFtpAbilita.SelectedIndex == 1)
                {
                    //invio flags FTP
                    n = sendModFTPFlags();
                    // The FTP flags are stored at the register labelled after the FTP enable
                    // combo.
                    l = registri.getRegFromLabel("comboBoxFtpAbilita");
                    // Only l is used from getRegFromLabel, since the FTP flags fit in one
                    // register. The flags come from sendModFTPFlags, built after the branch test,
                    // so they are never computed for a device without FTP.
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    //invio prefisso file
                    registri.getReg_LenFromLabel("textBoxPrefissoFile", ref l, ref h);
                    // Prefix, folder, address, user and password each fill their own h registers,
                    // with the length taken from the table for each field. A change to one field's
                    // length in the table does not affect the others.
                    EasyUtil.stringaToRegistro(textBoxPrefissoFile.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    //invio cartella FTP
                    registri.getReg_LenFromLabel("textBoxCartellaFTP", ref l, ref h);
                    EasyUtil.stringaToRegistro(textBoxCartellaFTP.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    //invio indirizzo FTP
                    registri.getReg_LenFromLabel("textBoxFTPaddress", ref l, ref h);
                    EasyUtil.stringaToRegistro(textBoxFTPaddress.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    //invio porta ftp
                    registri.getReg_LenFromLabel("numericUpDownFTPporta", ref l, ref h);
                    // The FTP port is written whole as one register, by the same rule as the mail
                    // ports.
                    n = (int)numericUpDownFTPporta.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    //invio ftp user
                    registri.getReg_LenFromLabel("textBoxFTPuser", ref l, ref h);
                    EasyUtil.stringaToRegistro(textBoxFTPuser.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    //invio ftp password
                    registri.getReg_LenFromLabel("textBoxFTPpassword", ref l, ref h);
                    EasyUtil.stringaToRegistro(textBoxFTPpassword.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                }
                bar.Value = 10;
                elapsed = w.Elapsed;
                txtTime.Text += Environment.NewLine + elapsed.ToString();

                // Each phone contact slot is 12 registers: a 32-bit group mask (2) followed by the
                // number (10). l advances through the slots one after another.
                registri.getReg_LenFromLabel("PhoneContact", ref l, ref h);
                // c and m are declared once and reassigned on every pass of their loops. Each
                // holds the current entry only while that entry's two writes run.
                Contact c;
                // l is not reset between passes. Each pass adds 2 and then 10, so contact i starts
                // at base + 12×i. With base B, the third contact (i = 2) starts at B + 24. An
                // empty phoneNum skips this loop, and the blank loop then clears all 20 slots.
                for (int i = 0; i < conf.phoneNum.Count; i++)
                {
                    c = conf.phoneNum[i];
                    // This overload fills buffer by ref. The 2-register write sends its first two
                    // words as the contact's group mask.
                    EasyUtil.Uint32ToRegistro(c.group, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    l += 2;
                    // The number is packed into a fixed 10 registers, not a table length. This
                    // count and the 12-register slot stride must change together, or later slots
                    // would shift.
                    EasyUtil.stringaToRegistro(c.contatto, 10, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 10, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    l += 10;
                }
                // The remaining slots up to 20 are zeroed so stale contacts on the device are
                // cleared. For example, 3 contacts write 3×12 registers, then 17 blank slots of
                // 12. With 20 or more contacts this loop does not run.
                for (int i = 0; i < 20 - conf.phoneNum.Count; i++)
                {
                    // redim with false sets the length to 12. The loop that follows writes 0 to
                    // every entry, so the result does not depend on what redim keeps.
                    EasyUtil.redim(ref buffer, 12, false);
                    for (int j = 0; j < 12; j++) buffer[j] = 0;
                    // l carries on from where the contact loop stopped, so the blanks fill the
                    // slots right after the last real contact.
                    risposta = mRtu.Write_Multiple_Register(l, 12, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    // With 20 or fewer contacts, real and blank slots together always end at base
                    // + 240, since count×12 + (20 − count)×12 = 240.
                    l += 12;
                }

                // Each mail contact is written as a 2-register group mask followed by a
                // 24-register address.
                registri.getReg_LenFromLabel("MailContact", ref l, ref h);
                Contact m;
                // Stepping works as for phones, with a 26-register slot. Contact i starts at base
                // + 26×i, so 2 contacts end at base + 52, where the blank slots begin.
                for (int i = 0; i < conf.mailAdd.Count; i++)
                {
                    m = conf.mailAdd[i];
                    EasyUtil.Uint32ToRegistro(m.group, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    l += 2;
                    // Whatever the text length, exactly 24 registers are written for the address.
                    // This count and the 26-register slot used by the blank loop must stay in
                    // step.
                    EasyUtil.stringaToRegistro(m.contatto, 24, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 24, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    l += 24;
                }
                // Unused mail slots up to 20 are filled with zeros, 26 registers (group and address) per write.
                for (int i = 0; i < 20 - conf.mailAdd.Count; i++)
                {
                    EasyUtil.redim(ref buffer, 26, false);
                    for (int j1 = 0; j1 < 26; j1++) buffer[j1] = 0;
                    risposta = mRtu.Write_Multiple_Register(l, 26, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    // With 20 or fewer mail contacts, the slots written always end at base + 520,
                    // since count×26 + (20 − count)×26 = 520.
                    l += 26;
                }

                bar.Value = 15;
                elapsed = w.Elapsed;
                txtTime.Text += Environment.NewLine + elapsed.ToString();


                // Weighing values are sent only when the device code has any of bits 0, 1, 2 or 4
                // set (mask 23).
                if ((myApp.codice & 23) != 0)
                {
                    // Each of the four weighing channels is sent only when its own combo is on
                    // index 1. A disabled channel leaves both its value and its decimals registers
                    // as they are on the device.
                    if (comboBoxPesatura_abil_1.SelectedIndex == 1)
                    {
                        registri.getReg_LenFromLabel("pesatura_val_1", ref l, ref h);
                        // sendPesi returns the scaled weight and sets n to its number of decimals.
                        // The decimals are then written to the register that follows in the label
                        // table.
                        EasyUtil.int32ToRegistro(sendPesi(ref numericUpDownPesoVal_1, ref n), ref buffer);
                        // int32ToRegistro writes the signed weight into buffer as two registers.
                        // The fixed count 2 matches that layout.
                        risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                        registri.getReg_LenFromLabel("pesatura_dec_1", ref l, ref h);
                        // n now holds the decimal count that sendPesi set through ref, not the
                        // weight. The single-register write sends that count.
                        risposta = mRtu.Write_Single_Register(l, n);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    }
                    // Channels 2 to 4 repeat channel 1 with their own controls and labels. Each
                    // sendPesi call sets n again, so no channel can send another channel's
                    // decimals.
                    if (comboBoxPesatura_abil_2.SelectedIndex == 1)
                    {
                        registri.getReg_LenFromLabel("pesatura_val_2", ref l, ref h);
                        EasyUtil.int32ToRegistro(sendPesi(ref numericUpDownPesoVal_2, ref n), ref buffer);
                        risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                        registri.getReg_LenFromLabel("pesatura_dec_2", ref l, ref h);
                        risposta = mRtu.Write_Single_Register(l, n);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    }
                    if (comboBoxPesatura_abil_3.SelectedIndex == 1)
                    {
                        registri.getReg_LenFromLabel("pesatura_val_3", ref l, ref h);
                        EasyUtil.int32ToRegistro(sendPesi(ref numericUpDownPesoVal_3, ref n), ref buffer);
                        risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                        registri.getReg_LenFromLabel("pesatura_dec_3", ref l, ref h);
                        risposta = mRtu.Write_Single_Register(l, n);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    }
                    if (comboBoxPesatura_abil_4.SelectedIndex == 1)
                    {
                        registri.getReg_LenFromLabel("pesatura_val_4", ref l, ref h);
                        EasyUtil.int32ToRegistro(sendPesi(ref numericUpDownPesoVal_4, ref n), ref buffer);
                        risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                        registri.getReg_LenFromLabel("pesatura_dec_4", ref l, ref h);
                        risposta = mRtu.Write_Single_Register(l, n);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    }
                }
                bar.Value = 20;
                elapsed = w.Elapsed;
                txtTime.Text += Environment.NewLine + elapsed.ToString();

                // Digital inputs are configured only when the device code has bit 0, 1 or 2 set.
                if ((myApp.codice & 7) != 0)
                {
                    //ingressi digitali
                    registri.getReg_LenFromLabel("DI1_flags", ref l, ref h);
                    // This is a read-modify-write: the current register is read, and only the bits
                    // handled by setFlagsDigitalIn change. All other bits keep the value already
                    // on the device.
                    buffer = mRtu.Read_Holding_Registers(l, 1);
                    // Only one register was read, so buffer[0] is the whole current value. It is
                    // copied into n because setFlagsDigitalIn works on an int by ref.
                    n = buffer[0];
                    // The last argument selects which field is updated: 0 for the DI flags
                    // register, 1 for the condition register.
                    setFlagsDigitalIn(comboBoxDigIn1TipoAl, ref n, 0);
                    // The modified n goes back to the same address l it was read from. Bits
                    // outside those set by setFlagsDigitalIn return unchanged.
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("condizione_DigIn1Al", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, 1);
                    n = buffer[0];
                    // The condition register uses the same type combo as the flags register, so
                    // both registers are kept in step from one control.
                    setFlagsDigitalIn(comboBoxDigIn1TipoAl, ref n, 1);
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }


                    registri.getReg_LenFromLabel("flag_DigIn1Al", ref l, ref h);
                    // setFlagEventoAllarme fills buffer from the enable combo and the three
                    // checkboxes. No read comes before it, so both event words are built from the
                    // form alone.
                    setFlagEventoAllarme(ref comboBoxDigIn1EnableAl, ref checkBoxDigIn1InviaSmsAl, ref checkBoxDigIn1InviaMailAl, ref checkBoxDigIn1EseguiComandoAl, ref buffer);
                    // Type index 4 adds 2 to the low word of the event flags, so the counter is
                    // reset at the first event.
                    if (comboBoxDigIn1TipoAl.SelectedIndex == 4) buffer[0] += 2; // azzera contatore attivo al primo evento
                    // The count is a fixed 2, matching the two words of the event flags.
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("operatore_1_DigIn1Al", ref l, ref h);
                    // The operator block is read first so that fields setOperatoreEvento does not
                    // set keep their current device values.
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    // A ninth combo is passed here and in the delta, leak, analog and correlation
                    // calls. Totalisers, counters, hour counters, boiler and blackout use the
                    // eight-argument form.
                    setOperatoreEvento(ref comboBoxDigIn1EnableAl, ref checkBoxDigIn1InviaSmsAl, ref checkBoxDigIn1InviaMailAl, ref checkBoxDigIn1EseguiComandoAl,
                        ref comboBoxDigIn1ComandoAl, ref comboBoxDigIn1Comando2Al, ref comboBoxDigIn1Comando3Al, ref buffer, ref comboBoxDigIn1InibAl);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    //suffisso per log buono/cattivo
                    if (comboBoxDigIn1TipoAl.SelectedIndex == 4)
                    {
                        // The second operator for type 4 is built from the same alarm controls as
                        // the first. It differs only in the message index placed in buffer[1]
                        // below.
                        registri.getReg_LenFromLabel("operatore_2_DigIn1Al", ref l, ref h);
                        buffer = mRtu.Read_Holding_Registers(l, h);
                        if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                        setOperatoreEvento(ref comboBoxDigIn1EnableAl, ref checkBoxDigIn1InviaSmsAl, ref checkBoxDigIn1InviaMailAl, ref checkBoxDigIn1EseguiComandoAl,
                            ref comboBoxDigIn1ComandoAl, ref comboBoxDigIn1Comando2Al, ref comboBoxDigIn1Comando3Al, ref buffer, ref comboBoxDigIn1InibAl);
                        // The high byte of register 1 becomes the message index and the low byte
                        // is kept. For example, an index of 3 with 0x0012 in the register gives
                        // 0x0312.
                        buffer[1] = (buffer[1] & 0x00FF) + (MSG_DigIn1 << 8);
                        risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    }

                    registri.getReg_LenFromLabel("riarmo_DigIn1Al", ref l, ref h);
                    // The cast drops any fraction of the rearm value, which is then written as a
                    // single register.
                    n = (int)numericUpDownDigIn1InibAl.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    // Messages form one table of equal slots of h registers. Slot k starts at base
                    // + k×h; for example, index 6 with h 20 starts 120 registers after the base.
                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += MSG_DigIn1 * h;
                    EasyUtil.stringaToRegistro(textBoxDigIn1TestoAl.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_DigIn1Al", ref l, ref h);
                    // conf.DigIn1 is a group mask held in conf rather than read from a control, so
                    // it must already hold the chosen recipients when this runs.
                    EasyUtil.Uint32ToRegistro(conf.DigIn1, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("DigIn1Delay", ref l, ref h);
                    // The filter is sent in tenths: 1.5 becomes 15. Fractions below a tenth are
                    // truncated.
                    n = (int)(numericUpDownDigIn1FiltroAl.Value * 10);
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    //messaggio riarmo dell'allarme
                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    // The return-to-normal text is stored in the slot right after the alarm text.
                    l += (MSG_DigIn1 + 1) * h;
                    EasyUtil.stringaToRegistro(textBoxDigIn1TestoRientro.Text, h, ref buffer);
                    // The return text is written whether or not return messages are enabled. The
                    // slot is filled either way, and only the operator below depends on the enable
                    // combo.
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    // Only when return messages are enabled is the second operator rewritten with
                    // the inverse event, pointing at the return message slot.
                    if (comboBoxDigIn1EnablRientro.SelectedIndex == 1)
                    {
                        // If type index 4 already wrote operatore_2 above, this read returns that
                        // data and setInversoOperatoreEvento changes it further. The write that
                        // follows is the one the device keeps.
                        registri.getReg_LenFromLabel("operatore_2_DigIn1Al", ref l, ref h);
                        buffer = mRtu.Read_Holding_Registers(l, h);
                        if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                        // MSG_DigIn1 + 1 points the return operator at the slot that just received
                        // textBoxDigIn1TestoRientro.
                        setInversoOperatoreEvento(ref comboBoxDigIn1EnablRientro, ref checkBoxDigIn1InviaSmsAl, ref checkBoxDigIn1InviaMailAl, MSG_DigIn1 + 1, ref buffer);
                        risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    }

                    // Input 2 repeats input 1 step for step with its own controls, register
                    // labels, group mask and MSG_DigIn2. The same read-modify-write applies to
                    // DI2_flags and its condition register.
                    registri.getReg_LenFromLabel("DI2_flags", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, 1);
                    n = buffer[0];
                    setFlagsDigitalIn(comboBoxDigIn2TipoAl, ref n, 0);
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("condizione_DigIn2Al", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, 1);
                    n = buffer[0];
                    // Selector 1 again targets the condition register, this time for input 2.
                    setFlagsDigitalIn(comboBoxDigIn2TipoAl, ref n, 1);
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("flag_DigIn2Al", ref l, ref h);
                    setFlagEventoAllarme(ref comboBoxDigIn2EnableAl, ref checkBoxDigIn2InviaSmsAl, ref checkBoxDigIn2InviaMailAl, ref checkBoxDigIn2EseguiComandoAl, ref buffer);
                    // As for input 1, type index 4 adds 2 to the low event word. For example, a
                    // low word of 0x0005 becomes 0x0007.
                    if (comboBoxDigIn2TipoAl.SelectedIndex == 4) buffer[0] += 2; // azzera contatore attivo al primo evento
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("operatore_1_DigIn2Al", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    setOperatoreEvento(ref comboBoxDigIn2EnableAl, ref checkBoxDigIn2InviaSmsAl, ref checkBoxDigIn2InviaMailAl, ref checkBoxDigIn2EseguiComandoAl,
                        ref comboBoxDigIn2ComandoAl, ref comboBoxDigIn2Comando2Al, ref comboBoxDigIn2Comando3Al, ref buffer, ref comboBoxDigIn2InibAl);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    //suffisso per log buono/cattivo
                    if (comboBoxDigIn2TipoAl.SelectedIndex == 4)
                    {
                        registri.getReg_LenFromLabel("operatore_2_DigIn2Al", ref l, ref h);
                        // The type-4 second operator of input 2 is read, rebuilt from input 2's
                        // alarm controls and then marked with MSG_DigIn2.
                        buffer = mRtu.Read_Holding_Registers(l, h);
                        if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                        setOperatoreEvento(ref comboBoxDigIn2EnableAl, ref checkBoxDigIn2InviaSmsAl, ref checkBoxDigIn2InviaMailAl, ref checkBoxDigIn2EseguiComandoAl,
                            ref comboBoxDigIn2ComandoAl, ref comboBoxDigIn2Comando2Al, ref comboBoxDigIn2Comando3Al, ref buffer, ref comboBoxDigIn2InibAl);
                        // Example: MSG_DigIn2 of 7 with 0x0034 in register 1 gives 0x0734.
                        buffer[1] = (buffer[1] & 0x00FF) + (MSG_DigIn2 << 8);
                        risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    }

                    registri.getReg_LenFromLabel("riarmo_DigIn2Al", ref l, ref h);
                    n = (int)numericUpDownDigIn2InibAl.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    // Example: with h of 20 and MSG_DigIn2 of 8, input 2's alarm text starts 160
                    // registers after the messaggi base.
                    l += MSG_DigIn2 * h;
                    EasyUtil.stringaToRegistro(textBoxDigIn2TestoAl.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_DigIn2Al", ref l, ref h);
                    EasyUtil.Uint32ToRegistro(conf.DigIn2, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("DigIn2Delay", ref l, ref h);
                    n = (int)(numericUpDownDigIn2FiltroAl.Value * 10);
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }


                    //messaggio riarmo dell'allarme
                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    // Alarm and return texts use slots MSG_DigIn2 and MSG_DigIn2 + 1. The message
                    // indexes of different events must therefore be at least 2 apart for the texts
                    // not to overlap.
                    l += (MSG_DigIn2 + 1) * h;
                    EasyUtil.stringaToRegistro(textBoxDigIn2TestoRientro.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    if (comboBoxDigIn2EnablRientro.SelectedIndex == 1)
                    {
                        registri.getReg_LenFromLabel("operatore_2_DigIn2Al", ref l, ref h);
                        buffer = mRtu.Read_Holding_Registers(l, h);
                        if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                        // The return operator of input 2 points at slot MSG_DigIn2 + 1, the one
                        // written just above.
                        setInversoOperatoreEvento(ref comboBoxDigIn2EnablRientro, ref checkBoxDigIn2InviaSmsAl, ref checkBoxDigIn2InviaMailAl, MSG_DigIn2 + 1, ref buffer);
                        risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    }


                    // Input 3 repeats the same sequence with its own controls, labels and
                    // MSG_DigIn3.
                    registri.getReg_LenFromLabel("DI3_flags", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, 1);
                    n = buffer[0];
                    setFlagsDigitalIn(comboBoxDigIn3TipoAl, ref n, 0);
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("condizione_DigIn3Al", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, 1);
                    n = buffer[0];
                    setFlagsDigitalIn(comboBoxDigIn3TipoAl, ref n, 1);
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("flag_DigIn3Al", ref l, ref h);
                    setFlagEventoAllarme(ref comboBoxDigIn3EnableAl, ref checkBoxDigIn3InviaSmsAl, ref checkBoxDigIn3InviaMailAl, ref checkBoxDigIn3EseguiComandoAl, ref buffer);
                    // The type-4 test reads comboBoxDigIn3TipoAl, the same combo that drove the
                    // DI3 flags and condition just above. All three stay consistent with one
                    // choice.
                    if (comboBoxDigIn3TipoAl.SelectedIndex == 4) buffer[0] += 2; // azzera contatore attivo al primo evento
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("operatore_1_DigIn3Al", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    setOperatoreEvento(ref comboBoxDigIn3EnableAl, ref checkBoxDigIn3InviaSmsAl, ref checkBoxDigIn3InviaMailAl, ref checkBoxDigIn3EseguiComandoAl,
                        ref comboBoxDigIn3ComandoAl, ref comboBoxDigIn3Comando2Al, ref comboBoxDigIn3Comando3Al, ref buffer, ref comboBoxDigIn3InibAl);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    //suffisso per log buono/cattivo
                    if (comboBoxDigIn3TipoAl.SelectedIndex == 4)
                    {
                        registri.getReg_LenFromLabel("operatore_2_DigIn3Al", ref l, ref h);
                        buffer = mRtu.Read_Holding_Registers(l, h);
                        if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                        setOperatoreEvento(ref comboBoxDigIn3EnableAl, ref checkBoxDigIn3InviaSmsAl, ref checkBoxDigIn3InviaMailAl, ref checkBoxDigIn3EseguiComandoAl,
                            ref comboBoxDigIn3ComandoAl, ref comboBoxDigIn3Comando2Al, ref comboBoxDigIn3Comando3Al, ref buffer, ref comboBoxDigIn3InibAl);
                        buffer[1] = (buffer[1] & 0x00FF) + (MSG_DigIn3 << 8);
                        risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    }

                    registri.getReg_LenFromLabel("riarmo_DigIn3Al", ref l, ref h);
                    n = (int)numericUpDownDigIn3InibAl.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    // Input 3's alarm text goes into slot MSG_DigIn3 of the message table.
                    l += MSG_DigIn3 * h;
                    EasyUtil.stringaToRegistro(textBoxDigIn3TestoAl.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_DigIn3Al", ref l, ref h);
                    EasyUtil.Uint32ToRegistro(conf.DigIn3, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("DigIn3Delay", ref l, ref h);
                    n = (int)(numericUpDownDigIn3FiltroAl.Value * 10);
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }


                    //messaggio riarmo dell'allarme
                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    // The return text goes into slot MSG_DigIn3 + 1.
                    l += (MSG_DigIn3 + 1) * h;
                    EasyUtil.stringaToRegistro(textBoxDigIn3TestoRientro.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    if (comboBoxDigIn3EnablRientro.SelectedIndex == 1)
                    {
                        registri.getReg_LenFromLabel("operatore_2_DigIn3Al", ref l, ref h);
                        buffer = mRtu.Read_Holding_Registers(l, h);
                        if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                        setInversoOperatoreEvento(ref comboBoxDigIn3EnablRientro, ref checkBoxDigIn3InviaSmsAl, ref checkBoxDigIn3InviaMailAl, MSG_DigIn3 + 1, ref buffer);
                        risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    }

                    // Input 4 is the last of the four and uses MSG_DigIn4. Its return text goes to
                    // slot MSG_DigIn4 + 1 further down.
                    registri.getReg_LenFromLabel("DI4_flags", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, 1);
                    n = buffer[0];
                    setFlagsDigitalIn(comboBoxDigIn4TipoAl, ref n, 0);
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("condizione_DigIn4Al", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, 1);
                    n = buffer[0];
                    setFlagsDigitalIn(comboBoxDigIn4TipoAl, ref n, 1);
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("flag_DigIn4Al", ref l, ref h);
                    setFlagEventoAllarme(ref comboBoxDigIn4EnableAl, ref checkBoxDigIn4InviaSmsAl, ref checkBoxDigIn4InviaMailAl, ref checkBoxDigIn4EseguiComandoAl, ref buffer);
                    if (comboBoxDigIn4TipoAl.SelectedIndex == 4) buffer[0] += 2; // azzera contatore attivo al primo evento
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("operatore_1_DigIn4Al", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    setOperatoreEvento(ref comboBoxDigIn4EnableAl, ref checkBoxDigIn4InviaSmsAl, ref checkBoxDigIn4InviaMailAl, ref checkBoxDigIn4EseguiComandoAl,
                        ref comboBoxDigIn4ComandoAl, ref comboBoxDigIn4Comando2Al, ref comboBoxDigIn4Comando3Al, ref buffer, ref comboBoxDigIn4InibAl);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    //suffisso per log buono/cattivo
                    if (comboBoxDigIn4TipoAl.SelectedIndex == 4)
                    {
                        registri.getReg_LenFromLabel("operatore_2_DigIn4Al", ref l, ref h);
                        buffer = mRtu.Read_Holding_Registers(l, h);
                        if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                        setOperatoreEvento(ref comboBoxDigIn4EnableAl, ref checkBoxDigIn4InviaSmsAl, ref checkBoxDigIn4InviaMailAl, ref checkBoxDigIn4EseguiComandoAl,
                            ref comboBoxDigIn4ComandoAl, ref comboBoxDigIn4Comando2Al, ref comboBoxDigIn4Comando3Al, ref buffer, ref comboBoxDigIn4InibAl);
                        // Example: MSG_DigIn4 of 12 with 0x0001 in register 1 gives 0x0C01.
                        buffer[1] = (buffer[1] & 0x00FF) + (MSG_DigIn4 << 8);
                        risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    }

                    registri.getReg_LenFromLabel("riarmo_DigIn4Al", ref l, ref h);
                    n = (int)numericUpDownDigIn4InibAl.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += MSG_DigIn4 * h;
                    EasyUtil.stringaToRegistro(textBoxDigIn4TestoAl.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_DigIn4Al", ref l, ref h);
                    EasyUtil.Uint32ToRegistro(conf.DigIn4, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("DigIn4Delay", ref l, ref h);
                    n = (int)(numericUpDownDigIn4FiltroAl.Value * 10);
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }


                    //messaggio riarmo dell'allarme
                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += (MSG_DigIn4 + 1) * h;
                    EasyUtil.stringaToRegistro(textBoxDigIn4TestoRientro.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    if (comboBoxDigIn4EnablRientro.SelectedIndex == 1)
                    {
                        registri.getReg_LenFromLabel("operatore_2_DigIn4Al", ref l, ref h);
                        buffer = mRtu.Read_Holding_Registers(l, h);
                        if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                        setInversoOperatoreEvento(ref comboBoxDigIn4EnablRientro, ref checkBoxDigIn4InviaSmsAl, ref checkBoxDigIn4InviaMailAl, MSG_DigIn4 + 1, ref buffer);
                        risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    }


                    // All four inputs are set to run mode (1). The same n is reused for the three
                    // writes that follow.
                    registri.getReg_LenFromLabel("DigIn1run", ref l, ref h);
                    n = 1; // run
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("DigIn2run", ref l, ref h);
                    // n still holds 1 from the DigIn1run write, because nothing in between assigns
                    // it.
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }


                    registri.getReg_LenFromLabel("DigIn3run", ref l, ref h);
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    // The run registers are written only after all four inputs are fully
                    // configured. A failure in any input's settings returns before any input is
                    // switched to run mode.
                    registri.getReg_LenFromLabel("DigIn4run", ref l, ref h);
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                }
                bar.Value = 30;
                elapsed = w.Elapsed;
                txtTime.Text += Environment.NewLine + elapsed.ToString();

                // Totalisers and counters are sent only when the device code has bit 2 or bit 4
                // set.
                if ((myApp.codice & 20) != 0)
                {
                    //contatori
                    registri.getReg_LenFromLabel("flag_Tot1Al", ref l, ref h);
                    // Totalisers and counters skip the DI flags and the type-4 extras. Each starts
                    // with its event flags and then writes operator, rearm, message, group mask
                    // and threshold, six writes in all.
                    setFlagEventoAllarme(ref comboBoxTot1EnableAl, ref checkBoxTot1InviaSmsAl, ref checkBoxTot1InviaMailAl, ref checkBoxTot1EseguiComandoAl, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("operatore_1_Tot1Al", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    // This call has no ninth argument, so no inhibit combo takes part for
                    // totalisers.
                    setOperatoreEvento(ref comboBoxTot1EnableAl, ref checkBoxTot1InviaSmsAl, ref checkBoxTot1InviaMailAl, ref checkBoxTot1EseguiComandoAl,
                        ref comboBoxTot1ComandoAl, ref comboBoxTot1Comando2Al, ref comboBoxTot1Comando3Al, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    registri.getReg_LenFromLabel("riarmo_Tot1Al", ref l, ref h);
                    // The rearm value is cast to int and written as one register, as for the
                    // digital inputs.
                    n = (int)numericUpDownTot1InibAl.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    // Totaliser 1's text goes into slot MSG_Tot1. Totalisers have no return text,
                    // so only this one slot is filled.
                    l += MSG_Tot1 * h;
                    EasyUtil.stringaToRegistro(textBoxTot1TestoAl.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_Tot1Al", ref l, ref h);
                    EasyUtil.Uint32ToRegistro(conf.Tot1, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }


                    // Thresholds are signed 32-bit values in two registers. Any fractional part is
                    // dropped by the cast.
                    registri.getReg_LenFromLabel("soglia_Tot1Al", ref l, ref h);
                    EasyUtil.int32ToRegistro((int)numericUpDownTot1Soglia.Value, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    // Counter 1 follows totaliser 1 with the same six writes and its own controls,
                    // group mask and MSG_Cont1 slot.
                    registri.getReg_LenFromLabel("flag_Cont1Al", ref l, ref h);
                    setFlagEventoAllarme(ref comboBoxCont1EnableAl, ref checkBoxCont1InviaSmsAl, ref checkBoxCont1InviaMailAl, ref checkBoxCont1EseguiComandoAl, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("operatore_1_Cont1Al", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    setOperatoreEvento(ref comboBoxCont1EnableAl, ref checkBoxCont1InviaSmsAl, ref checkBoxCont1InviaMailAl, ref checkBoxCont1EseguiComandoAl,
                        ref comboBoxCont1ComandoAl, ref comboBoxCont1Comando2Al, ref comboBoxCont1Comando3Al, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    registri.getReg_LenFromLabel("riarmo_Cont1Al", ref l, ref h);
                    n = (int)numericUpDownCont1InibAl.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += MSG_Cont1 * h;
                    EasyUtil.stringaToRegistro(textBoxCont1TestoAl.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_Cont1Al", ref l, ref h);
                    EasyUtil.Uint32ToRegistro(conf.Cont1, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }


                    registri.getReg_LenFromLabel("soglia_Cont1Al", ref l, ref h);
                    // int32ToRegistro keeps the sign, so a negative counter threshold goes out as
                    // a signed 32-bit value over two registers.
                    EasyUtil.int32ToRegistro((int)numericUpDownCont1Soglia.Value, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    // Totaliser 2, counter 2 and the later pairs repeat the pattern in the order
                    // Tot then Cont for indexes 2, 3 and 4. Each pair has its own labels and
                    // message indexes.
                    registri.getReg_LenFromLabel("flag_Tot2Al", ref l, ref h);
                    setFlagEventoAllarme(ref comboBoxTot2EnableAl, ref checkBoxTot2InviaSmsAl, ref checkBoxTot2InviaMailAl, ref checkBoxTot2EseguiComandoAl, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("operatore_1_Tot2Al", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    setOperatoreEvento(ref comboBoxTot2EnableAl, ref checkBoxTot2InviaSmsAl, ref checkBoxTot2InviaMailAl, ref checkBoxTot2EseguiComandoAl,
                        ref comboBoxTot2ComandoAl, ref comboBoxTot2Comando2Al, ref comboBoxTot2Comando3Al, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    registri.getReg_LenFromLabel("riarmo_Tot2Al", ref l, ref h);
                    n = (int)numericUpDownTot2InibAl.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += MSG_Tot2 * h;
                    EasyUtil.stringaToRegistro(textBoxTot2TestoAl.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_Tot2Al", ref l, ref h);
                    EasyUtil.Uint32ToRegistro(conf.Tot2, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }


                    registri.getReg_LenFromLabel("soglia_Tot2Al", ref l, ref h);
                    EasyUtil.int32ToRegistro((int)numericUpDownTot2Soglia.Value, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("flag_Cont2Al", ref l, ref h);
                    setFlagEventoAllarme(ref comboBoxCont2EnableAl, ref checkBoxCont2InviaSmsAl, ref checkBoxCont2InviaMailAl, ref checkBoxCont2EseguiComandoAl, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("operatore_1_Cont2Al", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    setOperatoreEvento(ref comboBoxCont2EnableAl, ref checkBoxCont2InviaSmsAl, ref checkBoxCont2InviaMailAl, ref checkBoxCont2EseguiComandoAl,
                        ref comboBoxCont2ComandoAl, ref comboBoxCont2Comando2Al, ref comboBoxCont2Comando3Al, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    registri.getReg_LenFromLabel("riarmo_Cont2Al", ref l, ref h);
                    n = (int)numericUpDownCont2InibAl.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += MSG_Cont2 * h;
                    EasyUtil.stringaToRegistro(textBoxCont2TestoAl.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_Cont2Al", ref l, ref h);
                    EasyUtil.Uint32ToRegistro(conf.Cont2, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }


                    registri.getReg_LenFromLabel("soglia_Cont2Al", ref l, ref h);
                    EasyUtil.int32ToRegistro((int)numericUpDownCont2Soglia.Value, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("flag_Tot3Al", ref l, ref h);
                    setFlagEventoAllarme(ref comboBoxTot3EnableAl, ref checkBoxTot3InviaSmsAl, ref checkBoxTot3InviaMailAl, ref checkBoxTot3EseguiComandoAl, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("operatore_1_Tot3Al", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    setOperatoreEvento(ref comboBoxTot3EnableAl, ref checkBoxTot3InviaSmsAl, ref checkBoxTot3InviaMailAl, ref checkBoxTot3EseguiComandoAl,
                        ref comboBoxTot3ComandoAl, ref comboBoxTot3Comando2Al, ref comboBoxTot3Comando3Al, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    registri.getReg_LenFromLabel("riarmo_Tot3Al", ref l, ref h);
                    n = (int)numericUpDownTot3InibAl.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += MSG_Tot3 * h;
                    EasyUtil.stringaToRegistro(textBoxTot3TestoAl.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_Tot3Al", ref l, ref h);
                    EasyUtil.Uint32ToRegistro(conf.Tot3, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }


                    registri.getReg_LenFromLabel("soglia_Tot3Al", ref l, ref h);
                    EasyUtil.int32ToRegistro((int)numericUpDownTot3Soglia.Value, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("flag_Cont3Al", ref l, ref h);
                    setFlagEventoAllarme(ref comboBoxCont3EnableAl, ref checkBoxCont3InviaSmsAl, ref checkBoxCont3InviaMailAl, ref checkBoxCont3EseguiComandoAl, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("operatore_1_Cont3Al", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    setOperatoreEvento(ref comboBoxCont3EnableAl, ref checkBoxCont3InviaSmsAl, ref checkBoxCont3InviaMailAl, ref checkBoxCont3EseguiComandoAl,
                        ref comboBoxCont3ComandoAl, ref comboBoxCont3Comando2Al, ref comboBoxCont3Comando3Al, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    registri.getReg_LenFromLabel("riarmo_Cont3Al", ref l, ref h);
                    n = (int)numericUpDownCont3InibAl.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += MSG_Cont3 * h;
                    EasyUtil.stringaToRegistro(textBoxCont3TestoAl.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_Cont3Al", ref l, ref h);
                    EasyUtil.Uint32ToRegistro(conf.Cont3, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }


                    registri.getReg_LenFromLabel("soglia_Cont3Al", ref l, ref h);
                    EasyUtil.int32ToRegistro((int)numericUpDownCont3Soglia.Value, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    // The fourth pair ends the section. Checkpoint 40 follows whether or not the
                    // section ran.
                    registri.getReg_LenFromLabel("flag_Tot4Al", ref l, ref h);
                    setFlagEventoAllarme(ref comboBoxTot4EnableAl, ref checkBoxTot4InviaSmsAl, ref checkBoxTot4InviaMailAl, ref checkBoxTot4EseguiComandoAl, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("operatore_1_Tot4Al", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    setOperatoreEvento(ref comboBoxTot4EnableAl, ref checkBoxTot4InviaSmsAl, ref checkBoxTot4InviaMailAl, ref checkBoxTot4EseguiComandoAl,
                        ref comboBoxTot4ComandoAl, ref comboBoxTot4Comando2Al, ref comboBoxTot4Comando3Al, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    registri.getReg_LenFromLabel("riarmo_Tot4Al", ref l, ref h);
                    n = (int)numericUpDownTot4InibAl.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += MSG_Tot4 * h;
                    EasyUtil.stringaToRegistro(textBoxTot4TestoAl.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_Tot4Al", ref l, ref h);
                    EasyUtil.Uint32ToRegistro(conf.Tot4, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }


                    registri.getReg_LenFromLabel("soglia_Tot4Al", ref l, ref h);
                    EasyUtil.int32ToRegistro((int)numericUpDownTot4Soglia.Value, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("flag_Cont4Al", ref l, ref h);
                    setFlagEventoAllarme(ref comboBoxCont4EnableAl, ref checkBoxCont4InviaSmsAl, ref checkBoxCont4InviaMailAl, ref checkBoxCont4EseguiComandoAl, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("operatore_1_Cont4Al", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    setOperatoreEvento(ref comboBoxCont4EnableAl, ref checkBoxCont4InviaSmsAl, ref checkBoxCont4InviaMailAl, ref checkBoxCont4EseguiComandoAl,
                        ref comboBoxCont4ComandoAl, ref comboBoxCont4Comando2Al, ref comboBoxCont4Comando3Al, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    registri.getReg_LenFromLabel("riarmo_Cont4Al", ref l, ref h);
                    n = (int)numericUpDownCont4InibAl.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += MSG_Cont4 * h;
                    EasyUtil.stringaToRegistro(textBoxCont4TestoAl.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_Cont4Al", ref l, ref h);
                    EasyUtil.Uint32ToRegistro(conf.Cont4, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }


                    registri.getReg_LenFromLabel("soglia_Cont4Al", ref l, ref h);
                    EasyUtil.int32ToRegistro((int)numericUpDownCont4Soglia.Value, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                }
                bar.Value = 40;
                elapsed = w.Elapsed;
                txtTime.Text += Environment.NewLine + elapsed.ToString();


                // Analog inputs are sent under the same code mask as weighing (bits 0, 1, 2, 4).
                if ((myApp.codice & 23) != 0)
                {
                    //ingressi analogici
                    registri.getReg_LenFromLabel("AI1_flags", ref l, ref h);

                    // Bit 0 holds the input type. n is rebuilt from scratch here, not read from
                    // the device, so any other bits in AI1_flags are overwritten.
                    if (ComboBoxInAn1Tipo.SelectedIndex == 1) n = 1;
                    else n = 0;

                    // Bits 1-3 encode the moving average: index 0 gives none, 1 gives 0x2, 2 gives
                    // 0x6, 3 gives 0xA and 4 gives 0xE.
                    switch (comboBoxInAn1MediaMobile.SelectedIndex)
                    {
                        case 0:
                            // At this point n is only 0 or 1, so clearing bit 1 alone leaves bits
                            // 1 to 3 all clear. A SelectedIndex outside 0 to 4, such as -1 with
                            // nothing selected, matches no case and also leaves them clear.
                            n &= 0xFFFD;
                            break;
                        case 1:
                            // From n = 1 the result is 0x3: bit 1 set, bits 2 and 3 cleared. From
                            // n = 0 it is 0x2.
                            n |= 0x0002;
                            n &= ~0x000c;
                            break;
                        case 2:
                            // 0x6 sets bits 1 and 2, and bit 3 is cleared.
                            n |= 0x0006;
                            n &= ~0x0008;
                            break;
                        case 3:
                            // 0xA sets bits 1 and 3, and bit 2 is cleared.
                            n |= 0x000a;
                            n &= ~0x0004;
                            break;
                        case 4:
                            n |= 0x000e;
                            break;
                    }

                    // Bit 15 enables scaling.
                    if (comboBoxAbilitaScalaturaAnIn1.SelectedIndex == 1) n |= 32768;
                    else n &= ~32768;

                    // The number of decimals goes into the high byte. For example, 2 decimals adds
                    // 0x0200.
                    n |= (int)NumericUpDownInAn1FondoScalaTecnico1Decimali.Value * 256;

                    // Every bit of AI1_flags here comes from the form: type, average, scaling and
                    // decimals. Nothing is read back first, so any device-side bit outside these
                    // is replaced.
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("anin1delay", ref l, ref h);
                    // The delay is multiplied by 10 and then truncated: 2.35 becomes 23.
                    n = (int)(numericUpDownAnIn1DelayAlarm.Value * 10);
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("anin1startscala", ref l, ref h);
                    // redim with false, then all 4 entries are assigned, so earlier contents do
                    // not matter.
                    EasyUtil.redim(ref buffer, 4, false);
                    // The electrical start and end of scale are sent ×1000. The technical values
                    // are scaled by 10^decimals, so 12.34 with 2 decimals becomes 1234. Negative
                    // values are folded into unsigned 16 bits.
                    buffer[0] = (int)(NumericUpDownInAn1FondoScala1.Value * 1000);
                    buffer[1] = EasyUtil.Int32_To_UnsignedShort((int)(NumericUpDownInAn1FondoScalaTecnico1.Value * (decimal)EasyUtil.power(10, NumericUpDownInAn1FondoScalaTecnico1Decimali.Value)));
                    // Electrical values are multiplied by 1000 without the unsigned fold used for
                    // the technical values. 20 becomes 20000, and a value above 65.535 no longer
                    // fits one register.
                    buffer[2] = (int)(NumericUpDownInAn1FondoScala2.Value * 1000);
                    // The end-of-scale technical value uses the decimals of the first technical
                    // field, so both scale ends share one decimal count. For example, 1.5 with 3
                    // decimals becomes 1500.
                    buffer[3] = EasyUtil.Int32_To_UnsignedShort((int)(NumericUpDownInAn1FondoScalaTecnico2.Value * (decimal)EasyUtil.power(10, NumericUpDownInAn1FondoScalaTecnico1Decimali.Value)));
                    risposta = mRtu.Write_Multiple_Register(l, 4, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }


                    registri.getReg_LenFromLabel("anin1soglie", ref l, ref h);
                    // The six entries are, in order, max threshold, min threshold, max hysteresis,
                    // high threshold, low threshold and high hysteresis. Their meaning comes only
                    // from their position in this 6-register write.
                    EasyUtil.redim(ref buffer, 6, false);
                    // Every threshold and hysteresis uses the decimals from the first technical
                    // scale field, so all of them share one fixed-point format with the scale.
                    buffer[0] = EasyUtil.Int32_To_UnsignedShort((int)(NumericUpDownInAn1SogliaAlMax.Value * (decimal)EasyUtil.power(10, NumericUpDownInAn1FondoScalaTecnico1Decimali.Value)));
                    buffer[1] = EasyUtil.Int32_To_UnsignedShort((int)(NumericUpDownInAn1SogliaAlMin.Value * (decimal)EasyUtil.power(10, NumericUpDownInAn1FondoScalaTecnico1Decimali.Value)));
                    buffer[2] = EasyUtil.Int32_To_UnsignedShort((int)(NumericUpDownInAn1IsteresiAlMax.Value * (decimal)EasyUtil.power(10, NumericUpDownInAn1FondoScalaTecnico1Decimali.Value)));
                    buffer[3] = EasyUtil.Int32_To_UnsignedShort((int)(NumericUpDownInAn1SogliaAlHigh.Value * (decimal)EasyUtil.power(10, NumericUpDownInAn1FondoScalaTecnico1Decimali.Value)));
                    buffer[4] = EasyUtil.Int32_To_UnsignedShort((int)(NumericUpDownInAn1SogliaAlLow.Value * (decimal)EasyUtil.power(10, NumericUpDownInAn1FondoScalaTecnico1Decimali.Value)));
                    buffer[5] = EasyUtil.Int32_To_UnsignedShort((int)(NumericUpDownInAn1IsteresiAlHigh.Value * (decimal)EasyUtil.power(10, NumericUpDownInAn1FondoScalaTecnico1Decimali.Value)));
                    // Each value is trimmed to 16 bits before sending.
                    for (int i = 0; i < buffer.Length; i++) buffer[i] &= 0xFFFF;
                    // The fixed count 6 matches the redim above.
                    risposta = mRtu.Write_Multiple_Register(l, 6, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("flag_AnIn1AlHigh", ref l, ref h);
                    // Each analog input has four alarms, High, Low, Max and Min. Each is written
                    // as event flags, operator, rearm, message, group mask, an optional return
                    // operator and a return text.
                    setFlagEventoAllarme(ref ComboBoxInAn1EnableAlHigh, ref CheckBoxInAn1InvioSmsAlHigh, ref CheckBoxInAn1InvioMailAlHigh, ref CheckBoxComandoInAn1AlHigh, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("operatore_1_AnIn1AlHigh", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    // The ninth argument here is the rearm combo, in the place where the digital
                    // inputs pass their inhibit combo.
                    setOperatoreEvento(ref ComboBoxInAn1EnableAlHigh, ref CheckBoxInAn1InvioSmsAlHigh, ref CheckBoxInAn1InvioMailAlHigh, ref CheckBoxComandoInAn1AlHigh,
                       ref ComboBoxInAn1ComandoAlHigh, ref ComboBoxInAn1Comando2AlHigh,ref ComboBoxInAn1Comando3AlHigh, ref buffer, ref comboBoxInAn1RiarmoAlHigh);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("riarmo_AnIn1AlHigh", ref l, ref h);
                    // NumericUpDownInAn1RiarmoAlHigh is the numeric rearm value. The combo passed
                    // just above is a separate control.
                    n = (int)NumericUpDownInAn1RiarmoAlHigh.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += MSG_AnIn1High * h;
                    EasyUtil.stringaToRegistro(TextBoxInAn1TestoAlHigh.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_AnIn1AlHigh", ref l, ref h);
                    // conf.AnIn1High holds the group mask for this alarm.
                    EasyUtil.Uint32ToRegistro(conf.AnIn1High, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    // The return operator is written only when the return checkbox is ticked. The
                    // return message text is written in either case.
                    if (checkBoxRientroInAn1High.Checked)
                    {
                        registri.getReg_LenFromLabel("operatore_2_AnIn1High", ref l, ref h);
                        buffer = mRtu.Read_Holding_Registers(l, h);
                        if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                        // setAnalogRientro gets the return checkbox, the alarm's SMS and mail
                        // boxes and the return slot MSG_AnIn1High + 1.
                        setAnalogRientro(ref checkBoxRientroInAn1High, ref CheckBoxInAn1InvioSmsAlHigh, ref CheckBoxInAn1InvioMailAlHigh, MSG_AnIn1High + 1, ref buffer);
                        risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    }

                    // The return text is written after the return operator, the reverse of the
                    // digital inputs, where the text comes first. Either order ends with both
                    // written.
                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += (MSG_AnIn1High + 1)* h;
                    EasyUtil.stringaToRegistro(textBoxRientroInAn1High.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    // The Low alarm repeats the High steps with its own controls, group mask and
                    // MSG_AnIn1Low slots.
                    registri.getReg_LenFromLabel("flag_AnIn1AlLow", ref l, ref h);
                    setFlagEventoAllarme(ref ComboBoxInAn1EnableAlLow, ref CheckBoxInAn1InvioSmsAlLow, ref CheckBoxInAn1InvioMailAlLow, ref CheckBoxComandoInAn1AlLow, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("operatore_1_AnIn1AlLow", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    setOperatoreEvento(ref ComboBoxInAn1EnableAlLow, ref CheckBoxInAn1InvioSmsAlLow, ref CheckBoxInAn1InvioMailAlLow, ref CheckBoxComandoInAn1AlLow,
                        ref ComboBoxInAn1ComandoAlLow, ref ComboBoxInAn1Comando2AlLow,ref ComboBoxInAn1Comando3AlLow, ref buffer, ref comboBoxInAn1RiarmoAlLow);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("riarmo_AnIn1AlLow", ref l, ref h);
                    n = (int)NumericUpDownInAn1RiarmoAlLow.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += MSG_AnIn1Low * h;
                    EasyUtil.stringaToRegistro(TextBoxInAn1TestoAlLow.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_AnIn1AlLow", ref l, ref h);
                    EasyUtil.Uint32ToRegistro(conf.AnIn1Low, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    if (checkBoxRientroInAn1Low.Checked)
                    {
                        registri.getReg_LenFromLabel("operatore_2_AnIn1Low", ref l, ref h);
                        buffer = mRtu.Read_Holding_Registers(l, h);
                        if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                        setAnalogRientro(ref checkBoxRientroInAn1Low, ref CheckBoxInAn1InvioSmsAlLow, ref CheckBoxInAn1InvioMailAlLow, MSG_AnIn1Low + 1, ref buffer);
                        risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += (MSG_AnIn1Low + 1) * h;
                    EasyUtil.stringaToRegistro(textBoxRientroInAn1Low.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    // The Max alarm follows, then Min. Their thresholds were already sent in the
                    // anin1soglie block.
                    registri.getReg_LenFromLabel("flag_AnIn1AlMax", ref l, ref h);
                    setFlagEventoAllarme(ref ComboBoxInAn1EnableAlMax, ref CheckBoxInAn1InvioSmsAlMax, ref CheckBoxInAn1InvioMailAlMax, ref CheckBoxComandoInAn1AlMax, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("operatore_1_AnIn1AlMax", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    setOperatoreEvento(ref ComboBoxInAn1EnableAlMax, ref CheckBoxInAn1InvioSmsAlMax, ref CheckBoxInAn1InvioMailAlMax, ref CheckBoxComandoInAn1AlMax,
                        ref ComboBoxInAn1ComandoAlMax, ref ComboBoxInAn1Comando2AlMax,ref ComboBoxInAn1Comando3AlMax, ref buffer, ref comboBoxInAn1RiarmoAlMax);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("riarmo_AnIn1AlMax", ref l, ref h);
                    n = (int)NumericUpDownInAn1RiarmoAlMax.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += MSG_AnIn1Max * h;
                    EasyUtil.stringaToRegistro(TextBoxInAn1TestoAlMax.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_AnIn1AlMax", ref l, ref h);
                    EasyUtil.Uint32ToRegistro(conf.AnIn1Max, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    if (checkBoxRientroInAn1Max.Checked)
                    {
                        registri.getReg_LenFromLabel("operatore_2_AnIn1Max", ref l, ref h);
                        buffer = mRtu.Read_Holding_Registers(l, h);
                        if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                        // MSG_AnIn1Max+1 is the return slot written just below.
                        setAnalogRientro(ref checkBoxRientroInAn1Max, ref CheckBoxInAn1InvioSmsAlMax, ref CheckBoxInAn1InvioMailAlMax, MSG_AnIn1Max+1, ref buffer);
                        risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += (MSG_AnIn1Max + 1) * h;
                    EasyUtil.stringaToRegistro(textBoxRientroInAn1Max.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    // Min is the last alarm of input 1. Its return text fills slot MSG_AnIn1Min +
                    // 1.
                    registri.getReg_LenFromLabel("flag_AnIn1AlMin", ref l, ref h);
                    setFlagEventoAllarme(ref ComboBoxInAn1EnableAlMin, ref CheckBoxInAn1InvioSmsAlMin, ref CheckBoxInAn1InvioMailAlMin, ref CheckBoxComandoInAn1AlMin, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("operatore_1_AnIn1AlMin", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    setOperatoreEvento(ref ComboBoxInAn1EnableAlMin, ref CheckBoxInAn1InvioSmsAlMin, ref CheckBoxInAn1InvioMailAlMin, ref CheckBoxComandoInAn1AlMin,
                       ref ComboBoxInAn1ComandoAlMin, ref ComboBoxInAn1Comando2AlMin,ref ComboBoxInAn1Comando3AlMin, ref buffer, ref comboBoxInAn1RiarmoAlMin);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("riarmo_AnIn1AlMin", ref l, ref h);
                    n = (int)NumericUpDownInAn1RiarmoAlMin.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += MSG_AnIn1Min * h;
                    EasyUtil.stringaToRegistro(TextBoxInAn1TestoAlMin.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_AnIn1AlMin", ref l, ref h);
                    EasyUtil.Uint32ToRegistro(conf.AnIn1Min, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    if (checkBoxRientroInAn1Min.Checked)
                    {
                        registri.getReg_LenFromLabel("operatore_2_AnIn1Min", ref l, ref h);
                        buffer = mRtu.Read_Holding_Registers(l, h);
                        if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                        setAnalogRientro(ref checkBoxRientroInAn1Min, ref CheckBoxInAn1InvioSmsAlMin, ref CheckBoxInAn1InvioMailAlMin, MSG_AnIn1Min + 1, ref buffer);
                        risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += (MSG_AnIn1Min + 1) * h;
                    EasyUtil.stringaToRegistro(textBoxRientroInAn1Min.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    // Checkpoint 45 sits inside the analog branch, so it is reached only for
                    // device codes that match mask 23.
                    bar.Value = 45;
                    elapsed = w.Elapsed;
                    txtTime.Text += Environment.NewLine + elapsed.ToString();

                    // Input 2's alarms come before its flags and scales, the reverse of input 1,
                    // whose flags and scales come first.
                    registri.getReg_LenFromLabel("flag_AnIn2AlHigh", ref l, ref h);
                    setFlagEventoAllarme(ref ComboBoxInAn2EnableAlHigh, ref CheckBoxInAn2InvioSmsAlHigh, ref CheckBoxInAn2InvioMailAlHigh, ref CheckBoxComandoInAn2AlHigh, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("operatore_1_AnIn2AlHigh", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    setOperatoreEvento(ref ComboBoxInAn2EnableAlHigh, ref CheckBoxInAn2InvioSmsAlHigh, ref CheckBoxInAn2InvioMailAlHigh, ref CheckBoxComandoInAn2AlHigh,
                       ref ComboBoxInAn2ComandoAlHigh, ref ComboBoxInAn2Comando2AlHigh, ref ComboBoxInAn2Comando3AlHigh,  ref buffer, ref comboBoxInAn2RiarmoAlHigh);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("riarmo_AnIn2AlHigh", ref l, ref h);
                    n = (int)NumericUpDownInAn2RiarmoAlHigh.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += MSG_AnIn2High * h;
                    EasyUtil.stringaToRegistro(TextBoxInAn2TestoAlHigh.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_AnIn2AlHigh", ref l, ref h);
                    EasyUtil.Uint32ToRegistro(conf.AnIn2High, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    if (checkBoxRientroInAn2High.Checked)
                    {
                        registri.getReg_LenFromLabel("operatore_2_AnIn2High", ref l, ref h);
                        buffer = mRtu.Read_Holding_Registers(l, h);
                        if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                        // Input 2's High return uses slot MSG_AnIn2High + 1 and the High SMS and
                        // mail boxes.
                        setAnalogRientro(ref checkBoxRientroInAn2High, ref CheckBoxInAn2InvioSmsAlHigh, ref CheckBoxInAn2InvioMailAlHigh, MSG_AnIn2High + 1, ref buffer);
                        risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += (MSG_AnIn2High + 1) * h;
                    EasyUtil.stringaToRegistro(textBoxRientroInAn2High.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    // Input 2's Low alarm, with its own controls and the MSG_AnIn2Low slots.
                    registri.getReg_LenFromLabel("flag_AnIn2AlLow", ref l, ref h);
                    setFlagEventoAllarme(ref ComboBoxInAn2EnableAlLow, ref CheckBoxInAn2InvioSmsAlLow, ref CheckBoxInAn2InvioMailAlLow, ref CheckBoxComandoInAn2AlLow, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("operatore_1_AnIn2AlLow", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    setOperatoreEvento(ref ComboBoxInAn2EnableAlLow, ref CheckBoxInAn2InvioSmsAlLow, ref CheckBoxInAn2InvioMailAlLow, ref CheckBoxComandoInAn2AlLow,
                        ref ComboBoxInAn2ComandoAlLow, ref ComboBoxInAn2Comando2AlLow,ref ComboBoxInAn2Comando3AlLow, ref buffer, ref comboBoxInAn2RiarmoAlLow);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("riarmo_AnIn2AlLow", ref l, ref h);
                    n = (int)NumericUpDownInAn2RiarmoAlLow.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += MSG_AnIn2Low * h;
                    EasyUtil.stringaToRegistro(TextBoxInAn2TestoAlLow.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_AnIn2AlLow", ref l, ref h);
                    EasyUtil.Uint32ToRegistro(conf.AnIn2Low, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    if (checkBoxRientroInAn2Low.Checked)
                    {
                        registri.getReg_LenFromLabel("operatore_2_AnIn2Low", ref l, ref h);
                        buffer = mRtu.Read_Holding_Registers(l, h);
                        if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                        setAnalogRientro(ref checkBoxRientroInAn2Low, ref CheckBoxInAn2InvioSmsAlLow, ref CheckBoxInAn2InvioMailAlLow, MSG_AnIn2Low + 1, ref buffer);
                        risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += (MSG_AnIn2Low + 1) * h;
                    EasyUtil.stringaToRegistro(textBoxRientroInAn2Low.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    // Input 2's Max alarm repeats the same steps with MSG_AnIn2Max.
                    registri.getReg_LenFromLabel("flag_AnIn2AlMax", ref l, ref h);
                    setFlagEventoAllarme(ref ComboBoxInAn2EnableAlMax, ref CheckBoxInAn2InvioSmsAlMax, ref CheckBoxInAn2InvioMailAlMax, ref CheckBoxComandoInAn2AlMax, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("operatore_1_AnIn2AlMax", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    setOperatoreEvento(ref ComboBoxInAn2EnableAlMax, ref CheckBoxInAn2InvioSmsAlMax, ref CheckBoxInAn2InvioMailAlMax, ref CheckBoxComandoInAn2AlMax,
                        ref ComboBoxInAn2ComandoAlMax, ref ComboBoxInAn2Comando2AlMax, ref ComboBoxInAn2Comando3AlMax, ref buffer, ref comboBoxInAn2RiarmoAlMax);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("riarmo_AnIn2AlMax", ref l, ref h);
                    n = (int)NumericUpDownInAn2RiarmoAlMax.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += MSG_AnIn2Max * h;
                    EasyUtil.stringaToRegistro(TextBoxInAn2TestoAlMax.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_AnIn2AlMax", ref l, ref h);
                    EasyUtil.Uint32ToRegistro(conf.AnIn2Max, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    if (checkBoxRientroInAn2Max.Checked)
                    {
                        registri.getReg_LenFromLabel("operatore_2_AnIn2Max", ref l, ref h);
                        buffer = mRtu.Read_Holding_Registers(l, h);
                        if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                        setAnalogRientro(ref checkBoxRientroInAn2Max, ref CheckBoxInAn2InvioSmsAlMax, ref CheckBoxInAn2InvioMailAlMax, MSG_AnIn2Max + 1, ref buffer);
                        risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += (MSG_AnIn2Max + 1) * h;
                    EasyUtil.stringaToRegistro(textBoxRientroInAn2Max.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    // Input 2's Min alarm is the last before its flags and scales.
                    registri.getReg_LenFromLabel("flag_AnIn2AlMin", ref l, ref h);
                    setFlagEventoAllarme(ref ComboBoxInAn2EnableAlMin, ref CheckBoxInAn2InvioSmsAlMin, ref CheckBoxInAn2InvioMailAlMin, ref CheckBoxComandoInAn2AlMin, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("operatore_1_AnIn2AlMin", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    setOperatoreEvento(ref ComboBoxInAn2EnableAlMin, ref CheckBoxInAn2InvioSmsAlMin, ref CheckBoxInAn2InvioMailAlMin, ref CheckBoxComandoInAn2AlMin,
                        ref ComboBoxInAn2ComandoAlMin, ref ComboBoxInAn2Comando2AlMin,ref ComboBoxInAn2Comando3AlMin, ref buffer, ref comboBoxInAn2RiarmoAlMin);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("riarmo_AnIn2AlMin", ref l, ref h);
                    n = (int)NumericUpDownInAn2RiarmoAlMin.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += MSG_AnIn2Min * h;
                    EasyUtil.stringaToRegistro(TextBoxInAn2TestoAlMin.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_AnIn2AlMin", ref l, ref h);
                    EasyUtil.Uint32ToRegistro(conf.AnIn2Min, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    if (checkBoxRientroInAn2Min.Checked)
                    {
                        registri.getReg_LenFromLabel("operatore_2_AnIn2Min", ref l, ref h);
                        buffer = mRtu.Read_Holding_Registers(l, h);
                        if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                        setAnalogRientro(ref checkBoxRientroInAn2Min, ref CheckBoxInAn2InvioSmsAlMin, ref CheckBoxInAn2InvioMailAlMin, MSG_AnIn2Min + 1, ref buffer);
                        risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += (MSG_AnIn2Min + 1) * h;
                    EasyUtil.stringaToRegistro(textBoxRientroInAn2Min.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }


                    // AI2_flags is rebuilt from scratch like AI1_flags, so any other bits in it
                    // are replaced.
                    registri.getReg_LenFromLabel("AI2_flags", ref l, ref h);

                    if (ComboBoxInAn2Tipo.SelectedIndex == 1) n = 1;
                    else n = 0;

                    // The switch is the same as for input 1, so the same index-to-bits mapping
                    // applies.
                    switch (comboBoxInAn2MediaMobile.SelectedIndex)
                    {
                        case 0:
                            n &= 0xFFFD;
                            break;
                        case 1:
                            n |= 0x0002;
                            n &= ~0x000c;
                            break;
                        case 2:
                            n |= 0x0006;
                            n &= ~0x0008;
                            break;
                        case 3:
                            n |= 0x000a;
                            n &= ~0x0004;
                            break;
                        case 4:
                            n |= 0x000e;
                            break;
                    }

                    if (comboBoxAbilitaScalaturaAnIn2.SelectedIndex == 1) n |= 32768;
                    else n &= ~32768;

                    // Uses + rather than |. Bits 8 and up are clear at this point (except bit 15
                    // from scaling), so for normal decimal counts the result is the same as with
                    // |.
                    n += (int)NumericUpDownInAn2FondoScalaTecnico1Decimali.Value * 256;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("anin2delay", ref l, ref h);
                    // Input 2's delay follows the same ×10 rule: 0.5 becomes 5.
                    n = (int)(numericUpDownAnIn2DelayAlarm.Value * 10);
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("anin2startscala", ref l, ref h);
                    EasyUtil.redim(ref buffer, 4, false);
                    // Scale entries follow input 1's layout: electrical ×1000 in entries 0 and 2,
                    // technical values in 1 and 3.
                    buffer[0] = (int)(NumericUpDownInAn2FondoScala1.Value * 1000);
                    buffer[1] = EasyUtil.Int32_To_UnsignedShort((int)(NumericUpDownInAn2FondoScalaTecnico1.Value * (decimal)EasyUtil.power(10, NumericUpDownInAn2FondoScalaTecnico1Decimali.Value)));
                    buffer[2] = (int)(NumericUpDownInAn2FondoScala2.Value * 1000);
                    buffer[3] = EasyUtil.Int32_To_UnsignedShort((int)(NumericUpDownInAn2FondoScalaTecnico2.Value * (decimal)EasyUtil.power(10, NumericUpDownInAn2FondoScalaTecnico1Decimali.Value)));
                    risposta = mRtu.Write_Multiple_Register(l, 4, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }


                    // Thresholds use the decimals of input 2's first technical field.
                    registri.getReg_LenFromLabel("anin2soglie", ref l, ref h);
                    EasyUtil.redim(ref buffer, 6, false);
                    buffer[0] = EasyUtil.Int32_To_UnsignedShort((int)(NumericUpDownInAn2SogliaAlMax.Value * (decimal)EasyUtil.power(10, NumericUpDownInAn2FondoScalaTecnico1Decimali.Value)));
                    buffer[1] = EasyUtil.Int32_To_UnsignedShort((int)(NumericUpDownInAn2SogliaAlMin.Value * (decimal)EasyUtil.power(10, NumericUpDownInAn2FondoScalaTecnico1Decimali.Value)));
                    buffer[2] = EasyUtil.Int32_To_UnsignedShort((int)(NumericUpDownInAn2IsteresiAlMax.Value * (decimal)EasyUtil.power(10, NumericUpDownInAn2FondoScalaTecnico1Decimali.Value)));
                    buffer[3] = EasyUtil.Int32_To_UnsignedShort((int)(NumericUpDownInAn2SogliaAlHigh.Value * (decimal)EasyUtil.power(10, NumericUpDownInAn2FondoScalaTecnico1Decimali.Value)));
                    buffer[4] = EasyUtil.Int32_To_UnsignedShort((int)(NumericUpDownInAn2SogliaAlLow.Value * (decimal)EasyUtil.power(10, NumericUpDownInAn2FondoScalaTecnico1Decimali.Value)));
                    buffer[5] = EasyUtil.Int32_To_UnsignedShort((int)(NumericUpDownInAn2IsteresiAlHigh.Value * (decimal)EasyUtil.power(10, NumericUpDownInAn2FondoScalaTecnico1Decimali.Value)));
                    // The same 16-bit trim as for input 1.
                    for (int i = 0; i < buffer.Length; i++) buffer[i] &= 0xFFFF;
                    risposta = mRtu.Write_Multiple_Register(l, 6, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    // If the analog branch is skipped, the bar jumps from 40 to 55 at the next
                    // checkpoint.
                    bar.Value = 50;
                    elapsed = w.Elapsed;
                    txtTime.Text += Environment.NewLine + elapsed.ToString();

                }
                // Log flags are written for every device, before the code-specific log section.
                uint flags = sendModLOGFlags();
                // log_flags is written here for every device. The pool and correlation sections
                // may later read it back and OR in more bits.
                registri.getReg_LenFromLabel("log_flags", ref l, ref h);
                // flags is a uint, so it goes out as two registers.
                EasyUtil.Uint32ToRegistro(flags, ref buffer);
                risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                if (risposta.Length == 0) { sendModbusError(null, sh); return false; }


                // The log destination group is sent first, then the variable list is synchronised
                // from the grid, and only then are the per-variable enables written.
                if ((myApp.codice & 3) != 0)
                {
                    //prima di abilitare sincronizzo variabili selezionate
                    registri.getReg_LenFromLabel("log_group", ref l, ref h);
                    // conf.LogDest is the destination group for log output.
                    EasyUtil.Uint32ToRegistro(conf.LogDest, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    //sincronizzo lista variabili
                    conf.sincronizzaLog(dataGridViewLogVariabili);
                    // ListaVariabili has just been refreshed from the grid, so the loop follows
                    // the grid as it stands at send time.
                    foreach (Variable v in conf.ListaVariabili)
                    {
                        // Both digital variables share one enable bit, bit 15 of io_din_flags.
                        // Every other variable has its own "<label>_flags" register.
                        if (v.nome.StartsWith(Easy_MyAlarm2.Properties.Resources.digitale1) | v.nome.StartsWith(Easy_MyAlarm2.Properties.Resources.digitale2))
                        {
                            // If both digital variables are in the list, each one reads and
                            // rewrites io_din_flags. The later one in the list decides bit 15.
                            registri.getReg_LenFromLabel("io_din_flags", ref l, ref h);
                            // The flags register is read and only the enable bit is changed, so
                            // its other bits keep their device values.
                            buffer = mRtu.Read_Holding_Registers(l, 1);
                            // Setting: 0x0123 | 32768 = 0x8123. Clearing: 0x8123 & 32767 = 0x0123.
                            // The low 15 bits are kept in both cases.
                            if (v.enable)
                                n = buffer[0] | 32768;
                            else
                                n = buffer[0] & 32767;
                        }
                        else
                        {
                            // The label is built from v.label plus _flags, so every non-digital
                            // variable needs a matching entry in registri.
                            registri.getReg_LenFromLabel(v.label + "_flags", ref l, ref h);
                            buffer = mRtu.Read_Holding_Registers(l, 1);
                            // setVariabileLogFlag takes the current register value and returns the
                            // new one. What it changes is decided inside it.
                            n = setVariabileLogFlag(v, buffer[0]);
                        }
                        // One write serves both branches, using the l and n that each branch set.
                        risposta = mRtu.Write_Single_Register(l, n);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    }

                }
                // Pool control applies only when bit 14 of the device code is set and pool control
                // is enabled. It overwrites the analog input 1 settings sent earlier.
                if ((myApp.codice & 16384) != 0 && comboBoxAbilitaControlloPiscina.SelectedIndex == 1)
                {
                    // j holds the decimals count used for the pool scale.
                    int j;
                    registri.getReg_LenFromLabel("AI1_flags", ref l, ref h);
                    // 32898 is 0x8082, with bits 15, 7 and 1 set. 32899 also sets bit 0 for scale
                    // index 1.
                    if (comboBoxScalaPiscina.SelectedIndex == 1)
                        n = 32899;
                    else
                        n = 32898;
                    // One decimal is fixed for pool temperatures and added to the high byte, as
                    // for the analog flags above.
                    j = 1;
                    // With j = 1 this adds 256: 32898 becomes 33154 and 32899 becomes 33155.
                    n += j * 256;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    // The pool scale replaces the analog input 1 scale in anin1startscala.
                    registri.getReg_LenFromLabel("anin1startscala", ref l, ref h);
                    EasyUtil.redim(ref buffer, 4, false);
                    // Amps are multiplied by 1000, as for the analog scales: 4 becomes 4000.
                    buffer[0] = (int)(numericUpDownStartScalaAmperePiscina.Value * 1000);
                    // With one decimal, a start temperature of 25.5 is sent as 255.
                    buffer[1] = EasyUtil.Int32_To_UnsignedShort((int)(numericUpDownStartScalaGradiPiscina.Value * (decimal)EasyUtil.power(10, j)));
                    buffer[2] = (int)(numericUpDownStopScalaAmperePiscina.Value * 1000);
                    // The stop temperature uses the same one-decimal factor: 30.0 becomes 300.
                    buffer[3] = EasyUtil.Int32_To_UnsignedShort((int)(numericUpDownStopScalaGradiPiscina.Value * (decimal)EasyUtil.power(10, j)));
                    risposta = mRtu.Write_Multiple_Register(l, 4, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    // The four log controls share the 4-entry buffer left by the scale write. Each
                    // one overwrites all four entries before it is sent.
                    registri.getReg_LenFromLabel("log_ctrl_1", ref l, ref h);
                    // Each log control uses the same two fixed header words. Its float threshold
                    // goes in registers 2-3.
                    buffer[0] = 898;
                    buffer[1] = 0xFF;
                    // The threshold float fills entries 2 and 3 with a scale of 1, as for the
                    // coordinates.
                    EasyUtil.numericToFloatRegister(ref buffer, ref numericUpDownSogliaMinPiscina, 2, 1);
                    risposta = mRtu.Write_Multiple_Register(l, 4, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("log_ctrl_2", ref l, ref h);
                    buffer[0] = 898;
                    buffer[1] = 0xFF;
                    EasyUtil.numericToFloatRegister(ref buffer, ref numericUpDownSogliaLowPiscina, 2, 1);
                    risposta = mRtu.Write_Multiple_Register(l, 4, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("log_ctrl_3", ref l, ref h);
                    buffer[0] = 898;
                    buffer[1] = 0xFF;
                    EasyUtil.numericToFloatRegister(ref buffer, ref numericUpDownSogliaHighPiscina, 2, 1);
                    risposta = mRtu.Write_Multiple_Register(l, 4, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("log_ctrl_4", ref l, ref h);
                    buffer[0] = 898;
                    buffer[1] = 0xFF;
                    EasyUtil.numericToFloatRegister(ref buffer, ref numericUpDownSogliaMaxPiscina, 2, 1);
                    risposta = mRtu.Write_Multiple_Register(l, 4, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("log_flags", ref l, ref h);
                    // The read returns what the device now holds for log_flags, including the
                    // value written earlier in this run, and it replaces buffer with a 2-entry
                    // array.
                    buffer = mRtu.Read_Holding_Registers(l, 2);
                    // The current log flags are read and bits 0 and 2 plus bit 31 are OR-ed in.
                    // Bits that are already set are never cleared here.
                    buffer[0] |= 5;
                    buffer[1] |= 32768;
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    // The resize keeps the buffer's contents; both registers are then overwritten.
                    EasyUtil.redim(ref buffer, 2, true);
                    registri.getReg_LenFromLabel("condizioni_piscina", ref l, ref h);
                    // Both condition words are set to the same fixed value.
                    buffer[0] = 0x8080;
                    buffer[1] = 0x8080;
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    // redim keeps entries 0 and 1, which Uint32ToRegistro then replaces. This code
                    // does not assign entries 2 to 5, so they go out as redim leaves them.
                    EasyUtil.redim(ref buffer, 8, true);
                    registri.getReg_LenFromLabel("flag_ev_piscina", ref l, ref h);
                    // 2147483663 is 0x8000000F: bit 31 plus bits 0-3. Registers 6 and 7 then pack
                    // two condition IDs each, low byte first.
                    EasyUtil.Uint32ToRegistro(2147483663, ref buffer);
                    // Example: IDs 3 and 4 give 3 + (4 << 8) = 0x0403.
                    buffer[6] = ID_CONDITION_LOG_CTRL1_MYALM2 + (ID_CONDITION_LOG_CTRL2_MYALM2 << 8);
                    buffer[7] = ID_CONDITION_LOG_CTRL3_MYALM2 + (ID_CONDITION_LOG_CTRL4_MYALM2 << 8);
                    risposta = mRtu.Write_Multiple_Register(l, 8, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    EasyUtil.redim(ref buffer, 4, true);
                    // The five pool operators each take 4 registers: two fixed header words and
                    // the action from getActionPompaPiscina.
                    registri.getReg_LenFromLabel("flag_operatore_1_piscina", ref l, ref h);
                    buffer[0] = 4037;
                    // The low byte selects a condition pattern: 15, 14, 12, 8 and 0 drop one bit
                    // per stage. The high byte is the pool message index.
                    buffer[1] = 15 + (MSG_Piscina << 8);
                    // getActionPompaPiscina receives this stage's hours and the entry index 2, the
                    // part of the buffer after the two header words.
                    getActionPompaPiscina(ref buffer, (int)numericUpDownOreAccensionePiscina1.Value, 2);
                    risposta = mRtu.Write_Multiple_Register(l, 4, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("flag_operatore_2_piscina", ref l, ref h);
                    buffer[0] = 4037;
                    // Stage 2 differs only in its condition pattern and its own hours control.
                    buffer[1] = 14 + (MSG_Piscina << 8);
                    getActionPompaPiscina(ref buffer, (int)numericUpDownOreAccensionePiscina2.Value, 2);
                    risposta = mRtu.Write_Multiple_Register(l, 4, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("flag_operatore_3_piscina", ref l, ref h);
                    buffer[0] = 4037;
                    buffer[1] = 12 + (MSG_Piscina << 8);
                    getActionPompaPiscina(ref buffer, (int)numericUpDownOreAccensionePiscina3.Value, 2);
                    risposta = mRtu.Write_Multiple_Register(l, 4, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("flag_operatore_4_piscina", ref l, ref h);
                    buffer[0] = 4037;
                    buffer[1] = 8 + (MSG_Piscina << 8);
                    getActionPompaPiscina(ref buffer, (int)numericUpDownOreAccensionePiscina4.Value, 2);
                    risposta = mRtu.Write_Multiple_Register(l, 4, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("flag_operatore_5_piscina", ref l, ref h);
                    buffer[0] = 4037;
                    // Stage 5 uses pattern 0, so its low byte adds nothing and only the message
                    // index is set.
                    buffer[1] = 0 + (MSG_Piscina << 8);
                    getActionPompaPiscina(ref buffer, (int)numericUpDownOreAccensionePiscina5.Value, 2);
                    risposta = mRtu.Write_Multiple_Register(l, 4, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    // Index 0 selects the first digital output's PWM registers, and any other
                    // index selects the second.
                    if (comboBoxUscitaPompaPiscina.SelectedIndex == 0)
                        registri.getReg_LenFromLabel("digout_1_pwm", ref l, ref h);
                    else
                        registri.getReg_LenFromLabel("digout_2_pwm", ref l, ref h);
                    // The low bits carry the pool pump timer index, with bits 14 and 15 set on
                    // top.
                    buffer[0] = 0xC000 + timer_poolPompa_index;
                    // This is the on-fraction per cycle in thousandths. Example: 6 hours with 4
                    // starts gives 24/4 = 6-hour periods, so 6/6×1000 = 1000. Zero starts raises a
                    // division error, which the catch reports.
                    buffer[1] = (int)(numericUpDownOreAccensionePiscina1.Value / (24 / numericUpDownAccensioniPompaPiscina.Value) * 1000);
                    // Only the first stage's hours are used for the duty cycle. The other stages'
                    // hours go only into their operators.
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    // The pump timer is saved only after the PWM registers have been accepted.
                    saveTimerPompaPiscina();

                    registri.getReg_LenFromLabel("offset_albatramonto", ref l, ref h);
                    // Both offsets go through Int32_To_UnsignedShort, so negative offsets are
                    // folded into 16 bits.
                    buffer[0] = EasyUtil.Int32_To_UnsignedShort((int)numericUpDownOffsetLuciOff.Value);
                    buffer[1] = EasyUtil.Int32_To_UnsignedShort((int)numericUpDownOffsetLuciOn.Value);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    // Lights use timers when both combos are on index 0, and dawn/dusk when both
                    // are on index 1. Any mixed choice writes neither.
                    if (comboBox_luci_on.SelectedIndex == 0 && comboBox_luci_off.SelectedIndex == 0)
                        saveTimerLuciPiscina();
                    else if (comboBox_luci_on.SelectedIndex == 1 && comboBox_luci_off.SelectedIndex == 1)
                    {
                        // buffer shrinks to 2 with its contents kept, then both entries are
                        // assigned.
                        EasyUtil.redim(ref buffer, 2, true);
                        registri.getReg_LenFromLabel("condizione_alba", ref l, ref h);
                        buffer[0] = 128;
                        buffer[1] = 32768;
                        risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                        EasyUtil.redim(ref buffer, 8, true);
                        registri.getReg_LenFromLabel("flag_ev_albatramonto", ref l, ref h);
                        // 2147483651 is 0x80000003: bit 31 plus bits 0-1. The second condition
                        // word is 0xFFFF, which leaves that slot unused.
                        EasyUtil.Uint32ToRegistro(2147483651, ref buffer);
                        buffer[6] = ID_CONDITION_RTC_DAWN_MYALM2 + (ID_CONDITION_RTC_DUSK_MYALM2 << 8);
                        buffer[7] = 0xFFFF;
                        risposta = mRtu.Write_Multiple_Register(l, 8, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                        EasyUtil.redim(ref buffer, 4, true);
                        registri.getReg_LenFromLabel("flag_operatore_1_albatramonto", ref l, ref h);
                        buffer[0] = 965;
                        buffer[1] = 1 + (MSG_AlbaTramonto_myalm2 << 8);
                        // getActionAlba fills the action from entry 2 onward. The dusk operator
                        // uses getActionTramonto in the same way.
                        getActionAlba(ref buffer, 2);
                        risposta = mRtu.Write_Multiple_Register(l, 4, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                        registri.getReg_LenFromLabel("flag_operatore_2_albatramonto", ref l, ref h);
                        buffer[0] = 965;
                        buffer[1] = 2 + (MSG_AlbaTramonto_myalm2 << 8);
                        getActionTramonto(ref buffer, 2);
                        risposta = mRtu.Write_Multiple_Register(l, 4, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                        // The dawn and dusk timers are saved only in this branch. The timer branch
                        // calls saveTimerLuciPiscina instead.
                        saveTimerLuciAlba();
                        saveTimerLuciTramonto();
                    }
                }

                // salvataggio log timer
                saveLogTimer();

                // Timer 1 is always sent, whatever the device code, and carries only its flags and
                // slot settings.
                registri.getReg_LenFromLabel("timer1_flags", ref l, ref h);
                clsTimerPeriodo t;
                // The cast to clsTimerPeriodo throws if index 0 holds another type. The catch then
                // reports it and the method returns false.
                t = (clsTimerPeriodo)conf.timers[0];
                // Timer 1's flags get their own register, separate from the slot block below.
                n = (int)t.flags;
                risposta = mRtu.Write_Single_Register(l, n);
                if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                // The buffer is sized to 12, but only the first 6 entries are sent for timer 1.
                EasyUtil.redim(ref buffer, 12, false);
                registri.getReg_LenFromLabel("timer1_slots", ref l, ref h);
                // Timer 1's block starts at timer1_slots. It holds slots, subslots, offset and
                // slot time, but no run log level, start or stop.
                buffer[0] = t.slots;
                buffer[1] = (int)t.subslots;
                // Each 32-bit value is split into its two register words in the order
                // Uint32ToRegistro returns them.
                buffer[2] = EasyUtil.Uint32ToRegistro(t.offset)[0];
                buffer[3] = EasyUtil.Uint32ToRegistro(t.offset)[1];
                buffer[4] = EasyUtil.Uint32ToRegistro(t.slotTime)[0];
                buffer[5] = EasyUtil.Uint32ToRegistro(t.slotTime)[1];
                risposta = mRtu.Write_Multiple_Register(l, 6, ref buffer);
                if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                // Any device code with a bit set in its low 16 bits also sends the periodic and
                // calendar timers.
                if ((myApp.codice & 0xFFFF) != 0)
                {
                    EasyUtil.redim(ref buffer, 12, false);
                    // The loop starts at 1 because index 0 was sent above with its shorter layout.
                    // Labels are 1-based: index 1 uses timer2_flags, and the last index,
                    // numTimerPeriodici − 1, uses the label numbered numTimerPeriodici.
                    for (int i = 1; i < numTimerPeriodici; i++)
                    {
                        t = (clsTimerPeriodo)conf.timers[i];
                        registri.getReg_LenFromLabel("timer" + (i + 1).ToString() + "_flags", ref l, ref h);
                        buffer[0] = t.flags;
                        // For these timers the flags register opens the 12-register block, with
                        // the run log level next.
                        buffer[1] = t.runLogLevel;
                        buffer[2] = t.slots;
                        buffer[3] = (int)t.subslots;
                        buffer[4] = EasyUtil.Uint32ToRegistro(t.offset)[0];
                        buffer[5] = EasyUtil.Uint32ToRegistro(t.offset)[1];
                        buffer[6] = EasyUtil.Uint32ToRegistro(t.slotTime)[0];
                        buffer[7] = EasyUtil.Uint32ToRegistro(t.slotTime)[1];
                        buffer[8] = EasyUtil.Uint32ToRegistro(t.start)[0];
                        buffer[9] = EasyUtil.Uint32ToRegistro(t.start)[1];
                        buffer[10] = EasyUtil.Uint32ToRegistro(t.stop)[0];
                        buffer[11] = EasyUtil.Uint32ToRegistro(t.stop)[1];
                        // All 12 entries are assigned on every pass, so nothing carries over from
                        // the previous timer.
                        risposta = mRtu.Write_Multiple_Register(l, 12, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                        // Each trigger action is a 32-bit value written as two registers at its
                        // own label.
                        registri.getReg_LenFromLabel("timer" + (i + 1).ToString() + "_TriggerAction1", ref l, ref h);
                        buffer[0] = EasyUtil.Uint32ToRegistro(t.action1)[0];
                        buffer[1] = EasyUtil.Uint32ToRegistro(t.action1)[1];
                        risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                        registri.getReg_LenFromLabel("timer" + (i + 1).ToString() + "_TriggerAction2", ref l, ref h);
                        buffer[0] = EasyUtil.Uint32ToRegistro(t.action2)[0];
                        buffer[1] = EasyUtil.Uint32ToRegistro(t.action2)[1];
                        risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    }


                    // A calendar timer block is 62 registers: flags and log level (2), seven days
                    // of 8 registers each (56, starting at offset 2 for Sunday), then start and
                    // stop (4).
                    EasyUtil.redim(ref buffer, 62, false);
                    // Calendar timers follow the periodic ones in conf.timers. With 4 periodic and
                    // 2 calendar timers, indexes 4 and 5 go out as timer5 and timer6.
                    for (int i = numTimerPeriodici; i < numTimerCalendari + numTimerPeriodici; i++)
                    {
                        clsTimerCalendario tc;
                        // The cast to clsTimerCalendario throws if a periodic timer sits in this
                        // range.
                        tc = (clsTimerCalendario)conf.timers[i];
                        registri.getReg_LenFromLabel("timer" + (i + 1).ToString() + "_flags", ref l, ref h);
                        buffer[0] = tc.flags;
                        buffer[1] = tc.runLogLevel;
                        // Each day fills 8 entries: Sunday 2 to 9, Monday 10 to 17, and so on up
                        // to Saturday 50 to 57. That leaves 58 to 61 for start and stop.
                        timerActionToReg(ref buffer, tc.dom_act, 2);
                        timerActionToReg(ref buffer, tc.lun_act, 10);
                        timerActionToReg(ref buffer, tc.mar_act, 18);
                        timerActionToReg(ref buffer, tc.mer_act, 26);
                        timerActionToReg(ref buffer, tc.gio_act, 34);
                        timerActionToReg(ref buffer, tc.ven_act, 42);
                        timerActionToReg(ref buffer, tc.sab_act, 50);
                        buffer[58] = EasyUtil.Uint32ToRegistro(tc.start)[0];
                        buffer[59] = EasyUtil.Uint32ToRegistro(tc.start)[1];
                        buffer[60] = EasyUtil.Uint32ToRegistro(tc.stop)[0];
                        buffer[61] = EasyUtil.Uint32ToRegistro(tc.stop)[1];
                        // All 62 entries are assigned on each pass, so the block is complete for
                        // every calendar timer.
                        risposta = mRtu.Write_Multiple_Register(l, 62, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                        // Only the first 2 entries are sent here. The rest of the 62-entry buffer
                        // is not used for this write.
                        registri.getReg_LenFromLabel("timer" + (i + 1).ToString() + "_CalendarAction1", ref l, ref h);
                        buffer[0] = EasyUtil.Uint32ToRegistro(tc.action1)[0];
                        buffer[1] = EasyUtil.Uint32ToRegistro(tc.action1)[1];
                        risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                        registri.getReg_LenFromLabel("timer" + (i + 1).ToString() + "_CalendarAction2", ref l, ref h);
                        buffer[0] = EasyUtil.Uint32ToRegistro(tc.action2)[0];
                        buffer[1] = EasyUtil.Uint32ToRegistro(tc.action2)[1];
                        risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    }
                }
                bar.Value = 55;
                elapsed = w.Elapsed;
                txtTime.Text += Environment.NewLine + elapsed.ToString();

                registri.getReg_LenFromLabel("flag_Blackout", ref l, ref h);
                // The blackout event flags are built from the form only, with no read first.
                setFlagEventoAllarme(ref comboBoxBlackoutEnableAl, ref checkBoxBlackoutInviaSmsAl, ref checkBoxBlackoutInviaMailAl, ref checkBoxBlackoutEseguiComandoAl, ref buffer);
                // Adding 2 enables the return-from-blackout event in the low flag word.
                if (comboBoxRientroBlackoutEnableAl.SelectedIndex == 1) buffer[0] += 2;
                risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                if (comboBoxRientroBlackoutEnableAl.SelectedIndex == 1)
                {
                    // The second blackout operator is changed only when the return is enabled.
                    // Otherwise it keeps its device value.
                    registri.getReg_LenFromLabel("operatore_2_Blackout", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    // The low-byte bits of 0x00A5 are OR-ed into the second blackout operator.
                    // Existing bits are kept.
                    n = buffer[0] | 0x00A5;
                    // Only register 0 of the block read is written back. Any further registers in
                    // the block stay unchanged on the device.
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                }

                registri.getReg_LenFromLabel("operatore_1_Blackout", ref l, ref h);
                buffer = mRtu.Read_Holding_Registers(l, h);
                if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                // Operator 1 is written after the optional operator 2, using the form without an
                // inhibit combo.
                setOperatoreEvento(ref comboBoxBlackoutEnableAl, ref checkBoxBlackoutInviaSmsAl, ref checkBoxBlackoutInviaMailAl, ref checkBoxBlackoutEseguiComandoAl,
                         ref comboBoxBlackoutComandoAl, ref comboBoxBlackoutComando2Al,ref comboBoxBlackoutComando3Al, ref buffer);
                risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                registri.getReg_LenFromLabel("condizione_Blackout", ref l, ref h);
                // Example: 0x0010 becomes 0x00F0 when the return is enabled, and 0x00F0 becomes
                // 0x0090 when it is disabled.
                buffer = mRtu.Read_Holding_Registers(l, 1);
                // Enabling the return sets bits 5-7. Disabling it clears bits 5 and 6 only, so bit
                // 7 keeps its device value.
                if (comboBoxRientroBlackoutEnableAl.SelectedIndex == 1)
                    n = buffer[0] | 0x00E0;
                else
                    n = buffer[0] & 0xFF9F;
                risposta = mRtu.Write_Single_Register(l, n);
                if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                registri.getReg_LenFromLabel("delay_Blackout", ref l, ref h);
                // The integer part is taken first, then multiplied by 600: 2 becomes 1200.
                n = (int)numericUpDownBlackoutSoglia.Value * 600;
                risposta = mRtu.Write_Single_Register(l, n);
                if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                registri.getReg_LenFromLabel("delay_rientro_Blackout", ref l, ref h);
                // The return delay follows the same rule: 3 becomes 1800.
                n = (int)numericUpDownRientroBlackoutSoglia.Value * 600;
                risposta = mRtu.Write_Single_Register(l, n);
                if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                registri.getReg_LenFromLabel("riarmo_Blackout", ref l, ref h);
                n = (int)numericUpDownBlackoutInibAl.Value;
                risposta = mRtu.Write_Single_Register(l, n);
                if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                // MSG_PowDown picks the slot for the blackout text in the message table.
                l += MSG_PowDown * h;
                EasyUtil.stringaToRegistro(textBoxBlackoutTestoAl.Text, h, ref buffer);
                risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                // The return text occupies the slot immediately after the blackout text.
                l += h;
                // h is unchanged since the messaggi lookup, so the return text gets a slot of the
                // same size.
                EasyUtil.stringaToRegistro(textBoxRientroBlackoutTestoAl.Text, h, ref buffer);
                risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                registri.getReg_LenFromLabel("group_Blackout", ref l, ref h);
                // conf.Blackout holds the blackout group mask.
                EasyUtil.Uint32ToRegistro(conf.Blackout, ref buffer);
                risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                //teletrasmissioni eventi digitali delta
                if ((myApp.codice & 16) != 0)
                {
                    // Delta events write into DI1_flags to DI4_flags, the same registers set up in
                    // the digital-input section. The read returns their current value, so
                    // setFlagsDigitalDelta starts from it.
                    registri.getReg_LenFromLabel("DI1_flags", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, 1);
                    n = buffer[0];
                    // setFlagsDigitalDelta uses the enable and type combos of delta 1.
                    setFlagsDigitalDelta(comboBoxDelta1EnableAl, comboBoxDelta1TipoAl, ref n);
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("soglia_Delta1Al", ref l, ref h);
                    // The delta threshold is a signed 32-bit value over two registers. The cast
                    // drops fractions.
                    EasyUtil.int32ToRegistro((int)numericUpDownDelta1Soglia.Value, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("flag_Delta1Al", ref l, ref h);
                    setFlagEventoAllarme(ref comboBoxDelta1EnableAl, ref checkBoxDelta1InviaSmsAl, ref checkBoxDelta1InviaMailAl, ref checkBoxDelta1EseguiComandoAl, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    // The inhibit combo is passed as the ninth argument, as for the digital
                    // inputs.
                    registri.getReg_LenFromLabel("operatore_1_Delta1Al", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    setOperatoreEvento(ref comboBoxDelta1EnableAl, ref checkBoxDelta1InviaSmsAl, ref checkBoxDelta1InviaMailAl, ref checkBoxDelta1EseguiComandoAl,
                        ref comboBoxDelta1ComandoAl, ref comboBoxDelta1Comando2Al, ref comboBoxDelta1Comando3Al, ref buffer, ref comboBoxDelta1InibAl);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("riarmo_Delta1Al", ref l, ref h);
                    n = (int)numericUpDownDelta1InibAl.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    // Each delta has one message slot and no return text.
                    l += MSG_Delta1 * h;
                    EasyUtil.stringaToRegistro(textBoxDelta1TestoAl.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_Delta1Al", ref l, ref h);
                    EasyUtil.Uint32ToRegistro(conf.Delta1, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    // Deltas 2 to 4 repeat delta 1 with their own controls, labels and MSG_Delta
                    // index.
                    registri.getReg_LenFromLabel("DI2_flags", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, 1);
                    n = buffer[0];
                    setFlagsDigitalDelta(comboBoxDelta2EnableAl, comboBoxDelta2TipoAl, ref n);
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("soglia_Delta2Al", ref l, ref h);
                    EasyUtil.int32ToRegistro((int)numericUpDownDelta2Soglia.Value, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("flag_Delta2Al", ref l, ref h);
                    setFlagEventoAllarme(ref comboBoxDelta2EnableAl, ref checkBoxDelta2InviaSmsAl, ref checkBoxDelta2InviaMailAl, ref checkBoxDelta2EseguiComandoAl, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("operatore_1_Delta2Al", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    setOperatoreEvento(ref comboBoxDelta2EnableAl, ref checkBoxDelta2InviaSmsAl, ref checkBoxDelta2InviaMailAl, ref checkBoxDelta2EseguiComandoAl,
                        ref comboBoxDelta2ComandoAl, ref comboBoxDelta2Comando2Al, ref comboBoxDelta2Comando3Al, ref buffer, ref comboBoxDelta2InibAl);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("riarmo_Delta2Al", ref l, ref h);
                    n = (int)numericUpDownDelta2InibAl.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += MSG_Delta2 * h;
                    EasyUtil.stringaToRegistro(textBoxDelta2TestoAl.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_Delta2Al", ref l, ref h);
                    EasyUtil.Uint32ToRegistro(conf.Delta2, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("DI3_flags", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, 1);
                    n = buffer[0];
                    setFlagsDigitalDelta(comboBoxDelta3EnableAl, comboBoxDelta3TipoAl, ref n);
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("soglia_Delta3Al", ref l, ref h);
                    EasyUtil.int32ToRegistro((int)numericUpDownDelta3Soglia.Value, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("flag_Delta3Al", ref l, ref h);
                    setFlagEventoAllarme(ref comboBoxDelta3EnableAl, ref checkBoxDelta3InviaSmsAl, ref checkBoxDelta3InviaMailAl, ref checkBoxDelta3EseguiComandoAl, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("operatore_1_Delta3Al", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    setOperatoreEvento(ref comboBoxDelta3EnableAl, ref checkBoxDelta3InviaSmsAl, ref checkBoxDelta3InviaMailAl, ref checkBoxDelta3EseguiComandoAl,
                        ref comboBoxDelta3ComandoAl, ref comboBoxDelta3Comando2Al, ref comboBoxDelta3Comando3Al, ref buffer, ref comboBoxDelta3InibAl);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("riarmo_Delta3Al", ref l, ref h);
                    n = (int)numericUpDownDelta3InibAl.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += MSG_Delta3 * h;
                    EasyUtil.stringaToRegistro(textBoxDelta3TestoAl.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_Delta3Al", ref l, ref h);
                    EasyUtil.Uint32ToRegistro(conf.Delta3, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("DI4_flags", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, 1);
                    n = buffer[0];
                    setFlagsDigitalDelta(comboBoxDelta4EnableAl, comboBoxDelta4TipoAl, ref n);
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("soglia_Delta4Al", ref l, ref h);
                    EasyUtil.int32ToRegistro((int)numericUpDownDelta4Soglia.Value, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("flag_Delta4Al", ref l, ref h);
                    setFlagEventoAllarme(ref comboBoxDelta4EnableAl, ref checkBoxDelta4InviaSmsAl, ref checkBoxDelta4InviaMailAl, ref checkBoxDelta4EseguiComandoAl, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("operatore_1_Delta4Al", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    setOperatoreEvento(ref comboBoxDelta4EnableAl, ref checkBoxDelta4InviaSmsAl, ref checkBoxDelta4InviaMailAl, ref checkBoxDelta4EseguiComandoAl,
                        ref comboBoxDelta4ComandoAl, ref comboBoxDelta4Comando2Al, ref comboBoxDelta4Comando3Al, ref buffer, ref comboBoxDelta4InibAl);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("riarmo_Delta4Al", ref l, ref h);
                    n = (int)numericUpDownDelta4InibAl.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += MSG_Delta4 * h;
                    EasyUtil.stringaToRegistro(textBoxDelta4TestoAl.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_Delta4Al", ref l, ref h);
                    EasyUtil.Uint32ToRegistro(conf.Delta4, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                }
                bar.Value = 60;
                elapsed = w.Elapsed;
                txtTime.Text += Environment.NewLine + elapsed.ToString();
                //teletrasmissioni eventi digitali LEAK
                if ((myApp.codice & 32) != 0)
                {
                    // The leak section writes the same DI flags and the Delta1 to Delta4
                    // threshold, event flag, operator, rearm and group registers as the delta
                    // section, using the leak controls. When bits 4 and 5 are both set, these
                    // writes come later, so the leak values are the ones left on the device.
                    registri.getReg_LenFromLabel("DI1_flags", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, 1);
                    n = buffer[0];
                    // setFlagsLeak takes only the enable combo, since leaks have no type combo.
                    setFlagsLeak(comboBoxLeak1Enable, ref n);
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("soglia_Delta1Al", ref l, ref h);
                    EasyUtil.int32ToRegistro((int)numericUpDownLeak1Soglia.Value, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("flag_Delta1Al", ref l, ref h);
                    setFlagEventoAllarme(ref comboBoxLeak1Enable, ref checkBoxLeak1InviaSms, ref checkBoxLeak1InviaMail, ref checkBoxLeak1EseguiComando, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("operatore_1_Delta1Al", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    setOperatoreEvento(ref comboBoxLeak1Enable, ref checkBoxLeak1InviaSms, ref checkBoxLeak1InviaMail, ref checkBoxLeak1EseguiComando,
                        ref comboBoxLeak1Comando, ref comboBoxLeak1Comando2, ref comboBoxLeak1Comando3, ref buffer, ref comboBoxLeak1Inib);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("riarmo_Delta1Al", ref l, ref h);
                    n = (int)numericUpDownLeak1Inib.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    // Only the message slot is specific to the leak: MSG_Leak1 instead of
                    // MSG_Delta1.
                    l += MSG_Leak1 * h;
                    EasyUtil.stringaToRegistro(textBoxLeak1Testo.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_Delta1Al", ref l, ref h);
                    // conf.Leak1 is the group mask for leak 1, written to the group_Delta1Al
                    // register.
                    EasyUtil.Uint32ToRegistro(conf.Leak1, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    // Leaks 2 to 4 repeat leak 1 on the DI2 to DI4 and Delta2 to Delta4 registers.
                    registri.getReg_LenFromLabel("DI2_flags", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, 1);
                    n = buffer[0];
                    setFlagsLeak(comboBoxLeak2Enable, ref n);
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("soglia_Delta2Al", ref l, ref h);
                    EasyUtil.int32ToRegistro((int)numericUpDownLeak2Soglia.Value, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("flag_Delta2Al", ref l, ref h);
                    setFlagEventoAllarme(ref comboBoxLeak2Enable, ref checkBoxLeak2InviaSms, ref checkBoxLeak2InviaMail, ref checkBoxLeak2EseguiComando, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("operatore_1_Delta2Al", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    setOperatoreEvento(ref comboBoxLeak2Enable, ref checkBoxLeak2InviaSms, ref checkBoxLeak2InviaMail, ref checkBoxLeak2EseguiComando,
                        ref comboBoxLeak2Comando, ref comboBoxLeak2Comando2, ref comboBoxLeak2Comando3, ref buffer, ref comboBoxLeak2Inib);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("riarmo_Delta2Al", ref l, ref h);
                    n = (int)numericUpDownLeak2Inib.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += MSG_Leak2 * h;
                    EasyUtil.stringaToRegistro(textBoxLeak2Testo.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_Delta2Al", ref l, ref h);
                    EasyUtil.Uint32ToRegistro(conf.Leak2, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("DI3_flags", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, 1);
                    n = buffer[0];
                    setFlagsLeak(comboBoxLeak3Enable, ref n);
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("soglia_Delta3Al", ref l, ref h);
                    EasyUtil.int32ToRegistro((int)numericUpDownLeak3Soglia.Value, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("flag_Delta3Al", ref l, ref h);
                    setFlagEventoAllarme(ref comboBoxLeak3Enable, ref checkBoxLeak3InviaSms, ref checkBoxLeak3InviaMail, ref checkBoxLeak3EseguiComando, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("operatore_1_Delta3Al", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    setOperatoreEvento(ref comboBoxLeak3Enable, ref checkBoxLeak3InviaSms, ref checkBoxLeak3InviaMail, ref checkBoxLeak3EseguiComando,
                        ref comboBoxLeak3Comando, ref comboBoxLeak3Comando2, ref comboBoxLeak3Comando3, ref buffer, ref comboBoxLeak3Inib);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("riarmo_Delta3Al", ref l, ref h);
                    n = (int)numericUpDownLeak3Inib.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += MSG_Leak3 * h;
                    EasyUtil.stringaToRegistro(textBoxLeak3Testo.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_Delta3Al", ref l, ref h);
                    EasyUtil.Uint32ToRegistro(conf.Leak3, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("DI4_flags", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, 1);
                    n = buffer[0];
                    setFlagsLeak(comboBoxLeak4Enable, ref n);
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("soglia_Delta4Al", ref l, ref h);
                    EasyUtil.int32ToRegistro((int)numericUpDownLeak4Soglia.Value, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("flag_Delta4Al", ref l, ref h);
                    setFlagEventoAllarme(ref comboBoxLeak4Enable, ref checkBoxLeak4InviaSms, ref checkBoxLeak4InviaMail, ref checkBoxLeak4EseguiComando, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("operatore_1_Delta4Al", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    setOperatoreEvento(ref comboBoxLeak4Enable, ref checkBoxLeak4InviaSms, ref checkBoxLeak4InviaMail, ref checkBoxLeak4EseguiComando,
                        ref comboBoxLeak4Comando, ref comboBoxLeak4Comando2, ref comboBoxLeak4Comando3, ref buffer, ref comboBoxLeak4Inib);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("riarmo_Delta4Al", ref l, ref h);
                    n = (int)numericUpDownLeak4Inib.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += MSG_Leak4 * h;
                    EasyUtil.stringaToRegistro(textBoxLeak4Testo.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_Delta4Al", ref l, ref h);
                    EasyUtil.Uint32ToRegistro(conf.Leak4, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                }

                // Hour counters are sent only when bit 6 of the device code is set and at least
                // one counter is enabled. All four counters are then written, including disabled
                // ones.
                if ((myApp.codice & 64) != 0 && 
                    ( comboBoxHours1EnableAl.SelectedIndex == 1 | comboBoxHours2EnableAl.SelectedIndex == 1 
                    | comboBoxHours3EnableAl.SelectedIndex == 1 | comboBoxHours4EnableAl.SelectedIndex == 1))
                {
                    // Hour counters also start from the current DI1_flags, which the
                    // digital-input, delta and leak sections may already have changed in this run.
                    registri.getReg_LenFromLabel("DI1_flags", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, 1);
                    n = buffer[0];
                    // setFlagsContaOre uses the counter's logic combo.
                    setFlagsContaOre(comboBoxHours1LogicaAl, ref n);
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("flag_Hours1", ref l, ref h);
                    // The event flags are built from the form only, with no read first.
                    setFlagEventoAllarme(ref comboBoxHours1EnableAl, ref checkBoxHours1InviaSmsAl, ref checkBoxHours1InviaMailAl, ref checkBoxHours1EseguiComandoAl, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    //--aggiorno la condizione 
                    registri.getReg_LenFromLabel("flag_condizione_Hours1", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, 1);
                    n = buffer[0];
                    // Bit 7 of the condition flags is only set here, never cleared. A disabled
                    // counter keeps whatever bit 7 the device already has.
                    if (comboBoxHours1EnableAl.SelectedIndex == 1)
                        n |= 0x0080;
                    // The register is written back even when nothing changed, as happens for a
                    // disabled counter.
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("condizione_Hours1", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, 2);
                    // setConditionContaore receives the 2 registers read and the counter number 1.
                    setConditionContaore(ref buffer, 1);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    //-fine aggiorno condizione

                    registri.getReg_LenFromLabel("operatore_1_Hours1", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    setOperatoreEvento(ref comboBoxHours1EnableAl, ref checkBoxHours1InviaSmsAl, ref checkBoxHours1InviaMailAl, ref checkBoxHours1EseguiComandoAl,
                        ref comboBoxHours1ComandoAl, ref comboBoxHours1Comando2Al, ref comboBoxHours1Comando3Al, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("riarmo_Hours1", ref l, ref h);
                    n = (int)numericUpDownHours1InibAl.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("timeout_Hours1", ref l, ref h);
                    // Hours are sent as seconds: 1.5 becomes 5400.
                    EasyUtil.int32ToRegistro((int)(numericUpDownHours1Soglia.Value * 3600), ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += MSG_Hours1 * h;
                    // Each counter has one message slot, MSG_Hours1 to MSG_Hours4.
                    EasyUtil.stringaToRegistro(textBoxHours1TestoAl.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_Hours1", ref l, ref h);
                    EasyUtil.Uint32ToRegistro(conf.Hours1, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    // The counted value is cleared only on request. Otherwise the device keeps its
                    // accumulated hours.
                    if (checkBoxResetHours1.Checked)
                    {
                        registri.getReg_LenFromLabel("valore_Hours1", ref l, ref h);
                        // Uint32ToRegistro(0) gives two zero words, so the 32-bit value is
                        // cleared.
                        EasyUtil.Uint32ToRegistro(0, ref buffer);
                        risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    }
                    // Counter 2 repeats counter 1 with its own controls and labels.
                    registri.getReg_LenFromLabel("DI2_flags", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, 1);
                    n = buffer[0];
                    setFlagsContaOre(comboBoxHours2LogicaAl, ref n);
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("flag_Hours2", ref l, ref h);
                    setFlagEventoAllarme(ref comboBoxHours2EnableAl, ref checkBoxHours2InviaSmsAl, ref checkBoxHours2InviaMailAl, ref checkBoxHours2EseguiComandoAl, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    //--aggiorno la condizione 
                    registri.getReg_LenFromLabel("flag_condizione_Hours2", ref l, ref h);
                    // Bit 7 is set only for an enabled counter, as for counter 1.
                    buffer = mRtu.Read_Holding_Registers(l, 1);
                    n = buffer[0];
                    if (comboBoxHours2EnableAl.SelectedIndex == 1)
                        n |= 0x0080;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("condizione_Hours2", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, 2);
                    setConditionContaore(ref buffer, 2);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    //-fine aggiorno condizione

                    registri.getReg_LenFromLabel("operatore_1_Hours2", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    setOperatoreEvento(ref comboBoxHours2EnableAl, ref checkBoxHours2InviaSmsAl, ref checkBoxHours2InviaMailAl, ref checkBoxHours2EseguiComandoAl,
                        ref comboBoxHours2ComandoAl, ref comboBoxHours2Comando2Al, ref comboBoxHours2Comando3Al, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("riarmo_Hours2", ref l, ref h);
                    n = (int)numericUpDownHours2InibAl.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("timeout_Hours2", ref l, ref h);
                    EasyUtil.int32ToRegistro((int)(numericUpDownHours2Soglia.Value * 3600), ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += MSG_Hours2 * h;
                    EasyUtil.stringaToRegistro(textBoxHours2TestoAl.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_Hours2", ref l, ref h);
                    EasyUtil.Uint32ToRegistro(conf.Hours2, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    if (checkBoxResetHours2.Checked)
                    {
                        registri.getReg_LenFromLabel("valore_Hours2", ref l, ref h);
                        EasyUtil.Uint32ToRegistro(0, ref buffer);
                        risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    }
                    // Counter 3 comes next, and counter 4 follows with the same steps.
                    registri.getReg_LenFromLabel("DI3_flags", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, 1);
                    n = buffer[0];
                    setFlagsContaOre(comboBoxHours3LogicaAl, ref n);
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("flag_Hours3", ref l, ref h);
                    setFlagEventoAllarme(ref comboBoxHours3EnableAl, ref checkBoxHours3InviaSmsAl, ref checkBoxHours3InviaMailAl, ref checkBoxHours3EseguiComandoAl, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    //--aggiorno la condizione 
                    registri.getReg_LenFromLabel("flag_condizione_Hours3", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, 1);
                    n = buffer[0];
                    if (comboBoxHours3EnableAl.SelectedIndex == 1)
                        n |= 0x0080;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("condizione_Hours3", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, 2);
                    setConditionContaore(ref buffer, 3);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    //-fine aggiorno condizione

                    registri.getReg_LenFromLabel("operatore_1_Hours3", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    setOperatoreEvento(ref comboBoxHours3EnableAl, ref checkBoxHours3InviaSmsAl, ref checkBoxHours3InviaMailAl, ref checkBoxHours3EseguiComandoAl,
                        ref comboBoxHours3ComandoAl, ref comboBoxHours3Comando2Al, ref comboBoxHours3Comando3Al, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("riarmo_Hours3", ref l, ref h);
                    n = (int)numericUpDownHours3InibAl.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("timeout_Hours3", ref l, ref h);
                    EasyUtil.int32ToRegistro((int)(numericUpDownHours3Soglia.Value * 3600), ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += MSG_Hours3 * h;
                    EasyUtil.stringaToRegistro(textBoxHours3TestoAl.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_Hours3", ref l, ref h);
                    EasyUtil.Uint32ToRegistro(conf.Hours3, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    if (checkBoxResetHours3.Checked)
                    {
                        registri.getReg_LenFromLabel("valore_Hours3", ref l, ref h);
                        EasyUtil.Uint32ToRegistro(0, ref buffer);
                        risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    }
                    registri.getReg_LenFromLabel("DI4_flags", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, 1);
                    n = buffer[0];
                    setFlagsContaOre(comboBoxHours4LogicaAl, ref n);
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("flag_Hours4", ref l, ref h);
                    setFlagEventoAllarme(ref comboBoxHours4EnableAl, ref checkBoxHours4InviaSmsAl, ref checkBoxHours4InviaMailAl, ref checkBoxHours4EseguiComandoAl, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    //--aggiorno la condizione 
                    registri.getReg_LenFromLabel("flag_condizione_Hours4", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, 1);
                    n = buffer[0];
                    if (comboBoxHours4EnableAl.SelectedIndex == 1)
                        n |= 0x0080;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("condizione_Hours4", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, 2);
                    setConditionContaore(ref buffer, 4);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    //-fine aggiorno condizione
                    registri.getReg_LenFromLabel("operatore_1_Hours4", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    setOperatoreEvento(ref comboBoxHours4EnableAl, ref checkBoxHours4InviaSmsAl, ref checkBoxHours4InviaMailAl, ref checkBoxHours4EseguiComandoAl,
                        ref comboBoxHours4ComandoAl, ref comboBoxHours4Comando2Al, ref comboBoxHours4Comando3Al, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("riarmo_Hours4", ref l, ref h);
                    n = (int)numericUpDownHours4InibAl.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("timeout_Hours4", ref l, ref h);
                    EasyUtil.int32ToRegistro((int)(numericUpDownHours4Soglia.Value * 3600), ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += MSG_Hours4 * h;
                    EasyUtil.stringaToRegistro(textBoxHours4TestoAl.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_Hours4", ref l, ref h);
                    EasyUtil.Uint32ToRegistro(conf.Hours4, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    if (checkBoxResetHours4.Checked)
                    {
                        registri.getReg_LenFromLabel("valore_Hours4", ref l, ref h);
                        EasyUtil.Uint32ToRegistro(0, ref buffer);
                        risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    }
                }

                // Boiler settings are sent only when bit 11 of the device code is set.
                if ((myApp.codice & 2048) != 0)
                {
                    // This read is checked for an empty reply before buffer[0] is used.
                    registri.getReg_LenFromLabel("ntc_flags", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, 1);
                    if (buffer.Length == 0)
                    { sendModbusError(null, sh); return false; }
                    n = buffer[0];
                    // setFlagsCaldaia changes n from the form, and the other bits come from the
                    // device.
                    setFlagsCaldaia(ref n);
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("ntc_delay", ref l, ref h);
                    // The Int16 cast followed by the 16-bit mask sends negatives as two's
                    // complement: -5.0 becomes -50, sent as 0xFFCE.
                    n = (Int16)(numericUpDownFiltroAllarmeCaldaia.Value * 10);
                    n &= 0xFFFF;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("ntc_high", ref l, ref h);
                    // Comfort limits are the setpoint plus or minus the hysteresis, in tenths:
                    // 20.0 ± 0.5 gives 205 and 195.
                    n = EasyUtil.Int32_To_UnsignedShort((int)((numericUpDownTempComfortCaldaia.Value + numericUpDownIsteresiComfortCaldaia.Value) * 10));
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("ntc_low", ref l, ref h);
                    n = EasyUtil.Int32_To_UnsignedShort((int)((numericUpDownTempComfortCaldaia.Value - numericUpDownIsteresiComfortCaldaia.Value) * 10));
                    n &= 0xFFFF;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("ntc_high_flags", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, 2);
                    // setFlagsComfort updates the 2 registers read from ntc_high_flags.
                    setFlagsComfort(ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    // The low-temperature flags receive the same buffer just built for the high
                    // flags.
                    registri.getReg_LenFromLabel("ntc_low_flags", ref l, ref h);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("ntc_high_operator_1", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0)
                    { sendModbusError(null, sh); return false; }
                    // In the two calls here, false selects the high-temperature operator and true
                    // the low one.
                    setOperatoreComfort(ref buffer, false);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("ntc_low_operator_1", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0)
                    { sendModbusError(null, sh); return false; }
                    setOperatoreComfort(ref buffer, true);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("flag_tempMax", ref l, ref h);
                    // The maximum-temperature event uses the first command checkbox as its command
                    // flag.
                    setFlagEventoAllarme(ref comboBoxTMaxEnableCaldaia, ref checkBoxTMaxInviaSmsCaldaia, ref checkBoxTMaxInviaMailCaldaia, 
                        ref checkBoxTMaxExeCom1Caldaia, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("operatore_1_tempMax", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    setOperatoreEvento(ref comboBoxTMaxEnableCaldaia, ref checkBoxTMaxInviaSmsCaldaia, ref checkBoxTMaxInviaMailCaldaia, ref checkBoxTMaxExeCom1Caldaia,
                        ref comboBoxTMaxComando1Caldaia, ref comboBoxTMaxComando2Caldaia, ref comboBoxTMaxComando3Caldaia, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("soglia_tempMax", ref l, ref h);
                    // The cast comes before ×10, so decimals are dropped: 45.7 is sent as 450.
                    n = EasyUtil.Int32_To_UnsignedShort((int)numericUpDownTMaxSogliaCaldaia.Value * 10);
                    n &= 0xFFFF;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_tempMax", ref l, ref h);
                    // conf.TempMax holds the group mask for the maximum-temperature event.
                    EasyUtil.Uint32ToRegistro(conf.TempMax, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    // MSG_NtcMax picks the slot for the maximum-temperature text, and the minimum
                    // uses MSG_NtcMin.
                    l += MSG_NtcMax * h;
                    EasyUtil.stringaToRegistro(textBoxTMaxTestoCaldaia.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    //teletrasmissione eventi temperatura segnalata dalla NTC min enable
                    registri.getReg_LenFromLabel("flag_tempMin", ref l, ref h);
                    setFlagEventoAllarme(ref comboBoxTMinEnableCaldaia, ref checkBoxTMinInviaSmsCaldaia, ref checkBoxTMinInviaMailCaldaia, ref checkBoxTMinExeCom1Caldaia, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("operatore_1_tempMin", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    setOperatoreEvento(ref comboBoxTMinEnableCaldaia, ref checkBoxTMinInviaSmsCaldaia, ref checkBoxTMinInviaMailCaldaia, ref checkBoxTMinExeCom1Caldaia,
                        ref comboBoxTMinComando1Caldaia, ref comboBoxTMinComando2Caldaia,ref  comboBoxTMinComando3Caldaia,  ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("soglia_tempMin", ref l, ref h);
                    // Example: -3.5 is cast to -3, multiplied by 10 to give -30, then folded into
                    // 16 bits.
                    n = EasyUtil.Int32_To_UnsignedShort((int)numericUpDownTMinSogliaCaldaia.Value * 10);
                    n &= 0xFFFF;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_tempMin", ref l, ref h);
                    EasyUtil.Uint32ToRegistro(conf.TempMin, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += MSG_NtcMin * h;
                    EasyUtil.stringaToRegistro(textBoxTMinTestoCaldaia.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("isteresi_tempMaxMin", ref l, ref h);
                    // As above, only whole degrees of hysteresis are sent, ×10.
                    n = (int)numericUpDownTMaxIsteresiCaldaia.Value * 10;
                    // Unlike the thresholds, this value is not folded or masked.
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                }
                // Checkpoint 65 appends no time to txtTime, unlike the others.
                bar.Value = 65;

                //correlazione stringhe
                if ((myApp.codice & 16) != 0)
                {
                    //abilitazione log autonoma
                    registri.getReg_LenFromLabel("log_ctrl_CorrStr", ref l, ref h);
                    // The log control gets fixed header words, with its float threshold ×1000 in
                    // registers 2-3.
                    if (comboBoxCorrStrEnable.SelectedIndex == 1)
                        buffer[0] = 129;
                    else
                        buffer[0] = 0;
                    // buffer is not resized here, so it must still hold at least 4 entries from
                    // the step before. Entry 0 was set just above and entry 1 is fixed.
                    buffer[1] = 0x0200;
                    EasyUtil.numericToFloatRegister(ref buffer, ref numericUpDownCorrStrSoglia, 2, 1000);
                    risposta = mRtu.Write_Multiple_Register(l, 4, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("flag_CorrStr", ref l, ref h);
                    setFlagEventoAllarme(ref comboBoxCorrStrEnable, ref checkBoxCorrStrInviaSms, ref checkBoxCorrStrInviaMail, ref checkBoxCorrStrExeAct, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("flag_condizione_CorrStr", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, 1);
                    // Bit 7 is set when the diagnosis is enabled and is otherwise left as read.
                    n = buffer[0];
                    if (comboBoxCorrStrEnable.SelectedIndex == 1)
                        n |= 0x0080;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("condizione_CorrStr", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, 2);
                    // The high byte of the condition is kept and the low byte becomes the first
                    // log-control condition ID.
                    buffer[0] &= 0xFF00;
                    // Example: 0x1234 with an ID of 5 gives 0x1205.
                    buffer[0] += ID_CONDITION_LOG_CTRL1_MYALM2;
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("operatore_1_CorrStr", ref l, ref h);
                    buffer = mRtu.Read_Holding_Registers(l, h);
                    if (buffer.Length == 0) { sendModbusError(null, sh); return false; }
                    setOperatoreEvento(ref comboBoxCorrStrEnable, ref checkBoxCorrStrInviaSms, ref checkBoxCorrStrInviaMail, ref checkBoxCorrStrExeAct,
                        ref comboBoxCorrStrCommand1, ref comboBoxCorrStrCommand2,ref comboBoxCorrStrCommand3, ref buffer, ref comboBoxCorrStrInib);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("inib_CorrStr", ref l, ref h);
                    // The inhibit value is cast to int and written whole.
                    n = (int)numericUpDownCorrStrInib.Value;
                    risposta = mRtu.Write_Single_Register(l, n);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("messaggi", ref l, ref h);
                    l += MSG_CorrStr_myalm2 * h;
                    EasyUtil.stringaToRegistro(textBoxCorrStrTesto.Text, h, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, h, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    registri.getReg_LenFromLabel("group_CorrStr", ref l, ref h);
                    EasyUtil.Uint32ToRegistro(conf.CorrStr, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    //imposto il log attivo solo se la diagnosi è abilitata
                    if (comboBoxCorrStrEnable.SelectedIndex == 1)
                    {
                        // This code only adds the bits below and never clears them, so later
                        // disabling the diagnosis does not undo them here.
                        registri.getReg_LenFromLabel("timer1_flags", ref l, ref h);
                        buffer = mRtu.Read_Holding_Registers(l, 1);
                        // 49152 is 0xC000, which sets bits 14 and 15 of the timer 1 flags.
                        n = buffer[0] | 49152;
                        risposta = mRtu.Write_Single_Register(l, n);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                        registri.getReg_LenFromLabel("log_flags", ref l, ref h);
                        buffer = mRtu.Read_Holding_Registers(l, 2);
                        // The low word gets bits 0 and 1, and the high word gets bits 14 and 15,
                        // which are bits 30 and 31 of the 32-bit value.
                        buffer[0] |= 3;
                        buffer[1] |= 49152;
                        risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                        registri.getReg_LenFromLabel("AI1_flags", ref l, ref h);
                        buffer = mRtu.Read_Holding_Registers(l, 1);
                        // Bit 7 is set on both analog inputs so that they feed the log.
                        n = buffer[0] | 128;
                        risposta = mRtu.Write_Single_Register(l, n);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                        registri.getReg_LenFromLabel("AI2_flags", ref l, ref h);
                        buffer = mRtu.Read_Holding_Registers(l, 1);
                        n = buffer[0] | 128;
                        risposta = mRtu.Write_Single_Register(l, n);
                        if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                    }
                }
                
                // Only l from this lookup is used, because the write count is fixed at 32.
                registri.getReg_LenFromLabel("comandi_fast", ref l, ref h);
                // sendComandiVeloci gets the same inConvers flag used for the ring actions, so
                // both encode actions the same way.
                buffer = sendComandiVeloci(inConvers);
                // The quick-command block is always 32 registers.
                risposta = mRtu.Write_Multiple_Register(l, 32, ref buffer);
                if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                registri.getReg_LenFromLabel("comandi_statusMsg", ref l, ref h);
                // This read is checked before buffer[0] is used.
                buffer = mRtu.Read_Holding_Registers(l, 1);
                if (buffer.Length == 0)
                { sendModbusError(null, sh); return false; }
                // The low byte of the status register is kept and the high byte receives the
                // selected status configuration.
                n = (buffer[0] & 255) + (comboBoxStatusCfg.SelectedIndex << 8);
                // Example: index 2 with 0x00AB in the register gives 0x02AB.
                risposta = mRtu.Write_Single_Register(l, n);
                if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                // setStringheCustom must return at least 16 strings. s[0] goes to
                // label_0_comandi_fast and so on up to s[15] at label_15_comandi_fast.
                string[] s = setStringheCustom();
                // 16 quick-command labels are written, 8 registers each.
                for (int j = 0; j < 16; j++)
                {
                    registri.getReg_LenFromLabel("label_" + j.ToString() + "_comandi_fast", ref l, ref h);
                    // Each label is packed into a fixed 8 registers, whatever h the table gives.
                    EasyUtil.stringaToRegistro(s[j], 8, ref buffer);
                    risposta = mRtu.Write_Multiple_Register(l, 8, ref buffer);
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                }

                // n from sendModRTCFlags is an int, and int32ToRegistro splits it into two
                // registers.
                n = sendModRTCFlags();
                registri.getReg_LenFromLabel("rtc_flags", ref l, ref h);
                EasyUtil.int32ToRegistro(n, ref buffer);
                risposta = mRtu.Write_Multiple_Register(l, 2, ref buffer);
                if (risposta.Length == 0) { sendModbusError(null, sh); return false; }
                bar.Value = 75;
                elapsed = w.Elapsed;
                txtTime.Text += Environment.NewLine + elapsed.ToString();

                //Fine scrittura dati, reset b15
                risposta = mRtu.Write_Single_Register(9000, 5); // reset b15 and reset violations SPLC499
                // If this write fails, every configuration block has been written but the closing
                // commands have not.
                if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                //scrittura data ora corrente alla fine
                if (!checkSkipResetLog.Checked)
                {
                    // Value 16 writes the clock. The wait then only advances the bar from 75 to
                    // 100.
                    risposta = mRtu.Write_Single_Register(9000, 16); // write rtc SPLC499
                    // The clock command is sent only when checkSkipResetLog is unticked.
                    if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                    attesaInutile(ref bar, 75, 100, 15);
                }
                //Set System Config operating Run Mode
                risposta = mRtu.Write_Single_Register(9000, 1); // Run SPLC499
                // Run is sent whether or not the clock was written.
                if (risposta.Length == 0) { sendModbusError(null, sh); return false; }

                //se arrivo fin qui ho scritto tutto, chiudo la com
                mCom.Serial_Close();
                // The bar is set to 100 here even when the clock wait did not run.
                bar.Value = 100;
                if (sh)
                    EasyUtil.visualizzaMsg(Easy_MyAlarm2.Properties.Resources.SendOk, this);
                // True is returned only after every write in the chosen sections and the Run
                // command have been accepted.
                return true;
            }
            catch (Exception e)
            {
                // Any exception, including serial and division errors, is reported and turned into
                // a false return.
                sendModbusError(e, sh);
                // The catch returns false after reporting, just as an empty reply does, so callers
                // see one failure result for both.
                return false;
            }

        }

    }//end class
}//end namespace
