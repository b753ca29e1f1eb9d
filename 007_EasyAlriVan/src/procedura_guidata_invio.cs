/*
 * Sends the whole configuration collected by the wizard form to a device over a Modbus RTU serial
 * link, then issues the closing command codes. sendModbus opens the port and walks the form
 * section by section. Each control value becomes holding registers, located by label through
 * registri and written with mRtu. Many flag and operator registers are read from the device first
 * and written back, so bits this code does not touch are kept. Sections run only when bits of
 * myApp.codice or the isZgprs mode allow them. The first empty reply or any exception stops the
 * run with false through sendModbusError.
 */
using System;
using System.Diagnostics;
using System.IO.Ports;
using System.Threading;
using System.Windows.Forms;

namespace Easy_AlriVan
{
	public partial class procedura_guidata : Form
	{

		#region FNRegistri MODBUS



		/// <summary>
		/// Returns true only when every request in the sequence got a non-empty reply and the final
		/// command codes were accepted. bar moves through fixed milestones from 2 to 100. txtTime
		/// collects the stopwatch reading at each checkpoint, one per line. sh is passed unchanged
		/// to every sendModbusError call and also decides whether the success message is shown at
		/// the end; with sh false a successful run ends silently. The method reads many form
		/// controls and conf fields directly, so it must run on the thread that owns those
		/// controls, as WinForms requires.
		/// </summary>
		private bool sendModbus(ref ProgressBar bar, bool sh = true)
		{
			// The stopwatch runs for the whole call. Every value appended to txtTime is the total
			// time since this start, not the length of the section just finished, so the
			// difference between two lines gives one section's time.
			var stopWatch = new Stopwatch();
			stopWatch.Start();
			TimeSpan ts;
			ts = default(TimeSpan);
			// txtTime is emptied here and then grows by one entry per checkpoint. Each entry is
			// prefixed with Environment.NewLine, so the first visible line of the box stays empty
			// and the first timing appears on the second line.
			txtTime.Text = "";

			// Everything below runs inside this try, so an exception from the port, from a
			// register map lookup, from a cast of a conf entry or from a control conversion lands
			// in the single catch at the end. It is reported there like a missing reply, except
			// that the exception object is passed along.
			try
			{
				// A port left open, for example by an earlier run that returned early, is closed
				// here first. Serial_Open below therefore always starts from a closed port,
				// whatever the previous call left behind.
				if (mCom.Serial_isOpen())
				{
					mCom.Serial_Close();
				}
				// Apart from the port name taken from the com field, all settings are fixed here:
				// 115200 baud, no parity, 8 data bits, one stop bit, no handshaking, and 300
				// passed as the timeout argument. Changing the device's serial speed means
				// changing this call.
				mCom.Serial_Open(com, 115200, Parity.None, 8, StopBits.One, 300, Handshake.None);
				// mCom is handed to the RTU layer by reference, so both objects share the same
				// port. The three settings that follow apply to every read and write after this
				// point: up to 3 retries, slave address 1 and a Timeout of 1000.
				mRtu.Modbus_setSerial(ref mCom);
				mRtu.nRetry = 3;
				mRtu.Address = 1;
				mRtu.Timeout = 1000;


				//verifico se la seriale è  stata aperta correttamente
				if (mCom.Serial_isOpen())
				{
					// DTR and RTS are raised only after the open succeeded. If the port did not
					// open, the else branch returns false without calling sendModbusError, so this
					// path shows nothing to the user even when sh is true.
					mCom.setDTR(true);
					mCom.setRTS(true);
				}
				else
				{
					return false;
				}
				// reg is the one scratch buffer for every multi-register request. Helpers such as
				// stringaToRegistro, Uint32ToRegistro, int32ToRegistro, redim and the set… methods
				// fill or resize it by reference, and every read replaces it with a new array. Its
				// length at any step therefore depends on the step before.
				int[] reg;
				byte[] risp;
				int tempReg;
				// regAdresse and regLen receive the results of registri.getReg_LenFromLabel, which
				// looks up a label in the register map and gives back its start address and
				// length. Every lookup overwrites both, and several steps then move regAdresse by
				// hand from that start.
				int regAdresse = 0;
				int regLen = 0;
				// nowTime is true when the digital input type combo is on index 1. It is passed to
				// getActionCode for the three ring commands and later to sendComandiVeloci, so
				// this one UI choice shapes both encodings.
				bool nowTime = false;
				if (comboBoxTipoDigIn.SelectedIndex == 1)
				{
					nowTime = true;
				}
				#region 11-registri 9000 - da 9001 a 9005

				// The sequence opens with the value 4 in register 9000. An empty reply here aborts
				// the whole transfer before any configuration data goes out.
				risp = mRtu.Write_Single_Register(9000, 4);
				// Each request returns the raw reply bytes, and an empty array is the only failure
				// signal used anywhere in this method. Every failure is handled the same way:
				// sendModbusError with a null exception, then return false. Sections already
				// written stay on the device, and everything after this point is not sent.
				if (risp.Length == 0)
				{
					sendModbusError(null, sh);
					return false;
				}

				// sendModData supplies the values for this step. The write starts at address 9000
				// itself and covers five registers, so its first value lands in the same register
				// that has just received 4.
				reg = sendModData();
				risp = mRtu.Write_Multiple_Register(9000, 5, ref reg);
				if (risp.Length == 0)
				{
					sendModbusError(null, sh);
					return false;
				}
				#endregion
				#region 12-registri 9007 e 9008

				//secondi a relè in socnds
				if (!isZgprs)
				{
					// Relay pulse times go out only when isZgprs is false. Both addresses come
					// from the map by label. The NumericUpDown values are cut to int by the cast,
					// so 2.9 is sent as 2.
					regAdresse = registri.getRegFromLabel("DO1_pulsetime");
					tempReg = (int)numericUpDownDigIn1TempoComandoAl.Value;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					// The second relay follows the same steps as the first. A refusal here returns
					// false with the first pulse time already stored on the device.
					regAdresse = registri.getRegFromLabel("DO2_pulsetime");
					tempReg = (int)numericUpDownDigIn1TempoComando2Al.Value;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
				}
				#endregion
				#region 13-registri da 9100 a 9198

				// The SIM flag word built by sendModGSMFlags goes to the single register mapped
				// under simFlags. The address comes from the map rather than a constant, so moving
				// the register only needs a map change.
				tempReg = sendModGSMFlags();
				regAdresse = registri.getRegFromLabel("simFlags");
				risp = mRtu.Write_Single_Register(regAdresse, tempReg);
				if (risp.Length == 0)
				{
					sendModbusError(null, sh);
					return false;
				}

				// For text fields the map supplies both the address and the length.
				// stringaToRegistro packs the text into regLen registers in reg, and the same
				// regLen is then used as the write count, so the buffer and the request always
				// agree in size. How text longer than the block is handled depends on
				// stringaToRegistro.
				registri.getReg_LenFromLabel("textPinCodeSIM", ref regAdresse, ref regLen);
				EasyUtil.stringaToRegistro(textPinCodeSIM.Text, regLen, ref reg);
				risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
				if (risp.Length == 0)
				{
					sendModbusError(null, sh);
					return false;
				}
				// The value from setModTimezone is written to the register mapped under the label
				// comboOperatoreSIM. When tracing where the timezone value ends up, look up that
				// label, not one named after the timezone.
				tempReg = setModTimezone();
				regAdresse = registri.getRegFromLabel("comboOperatoreSIM");
				risp = mRtu.Write_Single_Register(regAdresse, tempReg);
				if (risp.Length == 0)
				{
					sendModbusError(null, sh);
					return false;
				}

				// The SIM text fields that follow all repeat the same lookup, pack and write
				// steps. Each one can fail on its own, so a refusal at, say, the APN password
				// leaves the service centre, credit code and credit SMS texts already written on
				// the device.
				registri.getReg_LenFromLabel("txtCentroServiziSIM", ref regAdresse, ref regLen);
				EasyUtil.stringaToRegistro(txtCentroServiziSIM.Text, regLen, ref reg);
				//scrittura del centro servizi
				risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
				if (risp.Length == 0)
				{
					sendModbusError(null, sh);
					return false;
				}

				// Like the service centre, the credit request code is plain text. It takes the
				// length of its own map entry, which can differ from the neighbouring fields.
				registri.getReg_LenFromLabel("txtCreditoNumSIM", ref regAdresse, ref regLen);
				EasyUtil.stringaToRegistro(txtCreditoNumSIM.Text, regLen, ref reg);
				//scrittura del codice per la richiesta di credito
				risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
				if (risp.Length == 0)
				{
					sendModbusError(null, sh);
					return false;
				}

				registri.getReg_LenFromLabel("txtCreditSmsSIM", ref regAdresse, ref regLen);
				EasyUtil.stringaToRegistro(txtCreditSmsSIM.Text, regLen, ref reg);
				//scrittura dell'SMS credito disponibile
				risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
				if (risp.Length == 0)
				{
					sendModbusError(null, sh);
					return false;
				}

				// APN, APN user and APN password each have their own mapped block. Their lengths
				// come from the map, so if a field's size changes only the map needs to change,
				// not this code.
				registri.getReg_LenFromLabel("txtApnGprsSIM", ref regAdresse, ref regLen);
				EasyUtil.stringaToRegistro(txtApnGprsSIM.Text, regLen, ref reg);
				//scrittura APN gprs
				risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
				if (risp.Length == 0)
				{
					sendModbusError(null, sh);
					return false;
				}

				registri.getReg_LenFromLabel("txtApnGprsUserSIM", ref regAdresse, ref regLen);
				EasyUtil.stringaToRegistro(txtApnGprsUserSIM.Text, regLen, ref reg);
				//scrittura APN gprs
				risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
				if (risp.Length == 0)
				{
					sendModbusError(null, sh);
					return false;
				}

				registri.getReg_LenFromLabel("txtApnGprsPasswordSIM", ref regAdresse, ref regLen);
				EasyUtil.stringaToRegistro(txtApnGprsPasswordSIM.Text, regLen, ref reg);
				//scrittura APN gprs
				risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
				if (risp.Length == 0)
				{
					sendModbusError(null, sh);
					return false;
				}
				#endregion
				#region REGISTRI 9200-9304     COMANDO SQUILLO
				// Ring command settings are skipped when isZgprs is true. conf.getActionCode turns
				// each of the three combos into an action code, using its own action list and
				// nowTime. The three codes are OR-ed into one 32-bit value and split into
				// registers by Uint32ToRegistro, so with codes 0x0001, 0x0100 and 0 the value sent
				// is 0x0101.
				if (!isZgprs)
				{
					registri.getReg_LenFromLabel("ring_action", ref regAdresse, ref regLen);
					reg =
						EasyUtil.Uint32ToRegistro(
							conf.getActionCode(ref comboBoxRingCommand1, ref conf.azioniOut1, nowTime) |
							conf.getActionCode(ref comboBoxRingCommand2, ref conf.azioniOut2, nowTime) |
							conf.getActionCode(ref comboBoxRingCommand3, ref conf.azioniMisc, nowTime));
					// The write count comes from the ring_action map entry, while reg here is the
					// array returned by Uint32ToRegistro. The map length and the array length have
					// to describe the same two-word field.
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					// Only the address of ring_durata is used. The value is a constant set in
					// code; no control on the form feeds this register.
					registri.getReg_LenFromLabel("ring_durata", ref regAdresse, ref regLen);
					//setto la durata a 4 secondi
					tempReg = 40;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

				}
				#endregion
				// First progress milestone. The bar values used in this method run from 2 up to
				// 100, so the ProgressBar's Maximum must be at least 100. Setting Value outside
				// its range throws, and the catch would then report the run as a failed send.
				bar.Value = 2;
				ts = stopWatch.Elapsed;
				txtTime.Text += Environment.NewLine + ts.ToString();
			#region OPZIONI 9305-9384 - SMTP

				// The whole mail block, POP settings included, is sent only when the e-mail
				// support combo is on index 1. Otherwise no mail register is written at all, so
				// the device keeps whatever mail settings it had before.
				if (ComboBoxEnableSupportoEmail.SelectedIndex == 1)
				{
					// SMTP settings go out in a fixed order: flag word, mail address, server,
					// port, user and password. Each goes to its own mapped register or block.
					tempReg = sendModSMTPFlags();
					regAdresse = registri.getRegFromLabel("smtpFlags");
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					// The mail address and the following SMTP texts use the lookup, pack and write
					// steps described for the SIM fields. Each block's size comes from its own map
					// entry.
					registri.getReg_LenFromLabel("TextBoxMailAddress", ref regAdresse, ref regLen);
					EasyUtil.stringaToRegistro(TextBoxMailAddress.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					registri.getReg_LenFromLabel("TextBoxSMTPserver", ref regAdresse, ref regLen);
					EasyUtil.stringaToRegistro(TextBoxSMTPserver.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					// For the port the lookup also fills regLen, but only the address is used,
					// because the truncated value goes out as a single register.
					registri.getReg_LenFromLabel("numericUpDownSMTPporta", ref regAdresse, ref regLen);
					tempReg = (int)numericUpDownSMTPporta.Value;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					registri.getReg_LenFromLabel("TextBoxSMTPuser", ref regAdresse, ref regLen);
					EasyUtil.stringaToRegistro(TextBoxSMTPuser.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					registri.getReg_LenFromLabel("TextBoxSMTPpassword", ref regAdresse, ref regLen);
					EasyUtil.stringaToRegistro(TextBoxSMTPpassword.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					// POP settings repeat the SMTP pattern: a flag word from sendModPOP3Flags,
					// then server, port, user and password. They sit inside the same e-mail
					// condition, so they are never sent on their own.
					tempReg = sendModPOP3Flags();
					regAdresse = registri.getRegFromLabel("popFlags");
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					// The POP server text is packed to the length of its map entry, which does not
					// have to match the SMTP server field.
					registri.getReg_LenFromLabel("TextBoxPOPserver", ref regAdresse, ref regLen);
					EasyUtil.stringaToRegistro(TextBoxPOPserver.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					registri.getReg_LenFromLabel("numericUpDownPOPporta", ref regAdresse, ref regLen);
					tempReg = (int)numericUpDownPOPporta.Value;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					registri.getReg_LenFromLabel("TextBoxPOPuser", ref regAdresse, ref regLen);
					EasyUtil.stringaToRegistro(TextBoxPOPuser.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					registri.getReg_LenFromLabel("TextBoxPOPpassword", ref regAdresse, ref regLen);
					EasyUtil.stringaToRegistro(TextBoxPOPpassword.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
				}
			#endregion
				// Milestone after the mail block. It is reached whether or not the mail settings
				// were sent, so the bar reads 5 in both cases.
				bar.Value = 5;
				ts = stopWatch.Elapsed;
				txtTime.Text += Environment.NewLine + ts.ToString();
			#region OPZIONI 9385-9399 - FTP

				// FTP settings need two things: myApp.codice sharing a bit with 3, meaning bit 0
				// or bit 1 is set, and the FTP enable combo on index 1. If either is missing, no
				// FTP register is written.
				if (((myApp.codice & 3) > 0) && comboBoxFtpAbilita.SelectedIndex == 1)
				{
					tempReg = sendModFTPFlags();
					// The flag word from sendModFTPFlags goes to the register mapped under
					// comboBoxFtpAbilita, the label named after the enable combo rather than after
					// a flags field.
					regAdresse = registri.getRegFromLabel("comboBoxFtpAbilita");
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					// The file prefix, folder, address, user and password texts each take the
					// length of their own map entry. The port between them is numeric.
					registri.getReg_LenFromLabel("textBoxPrefissoFile", ref regAdresse, ref regLen);
					EasyUtil.stringaToRegistro(textBoxPrefissoFile.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					registri.getReg_LenFromLabel("textBoxCartellaFTP", ref regAdresse, ref regLen);
					EasyUtil.stringaToRegistro(textBoxCartellaFTP.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					registri.getReg_LenFromLabel("textBoxFTPaddress", ref regAdresse, ref regLen);
					EasyUtil.stringaToRegistro(textBoxFTPaddress.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					// The FTP port is cut to int and written as one register. As with SMTP and
					// POP, only the address from this lookup is used.
					registri.getReg_LenFromLabel("numericUpDownFTPporta", ref regAdresse, ref regLen);
					tempReg = (int)numericUpDownFTPporta.Value;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					registri.getReg_LenFromLabel("textBoxFTPuser", ref regAdresse, ref regLen);
					EasyUtil.stringaToRegistro(textBoxFTPuser.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					registri.getReg_LenFromLabel("textBoxFTPpassword", ref regAdresse, ref regLen);
					EasyUtil.stringaToRegistro(textBoxFTPpassword.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
				}
			#endregion
				// Milestone and time stamp after the optional FTP block. Like the others, it is
				// reached even when the block was skipped.
				bar.Value = 10;
				ts = stopWatch.Elapsed;
				txtTime.Text += Environment.NewLine + ts.ToString();
			#region NUMERI TELEFONO E INDIRIZZI EMAIL
				//6400-7120 numeri telefono
				registri.getReg_LenFromLabel("PhoneContact", ref regAdresse, ref regLen);
				// Phone contacts start at the PhoneContact address and are laid out as
				// back-to-back 12-register slots: 2 registers for the 32-bit group mask, then 10
				// for the number text. regAdresse is moved by hand after each write, so the map
				// length read with the start address is not used.
				int i;
				DataTypes.Contact singolo;
				// Each conf.phoneNum entry is cast to DataTypes.Contact. An entry of another type
				// throws and ends in the catch. Its group goes out first as two registers, then
				// the number text packed into exactly 10 registers.
				for (i = 0; i < conf.phoneNum.Count; i++)
				{
					singolo = (DataTypes.Contact)conf.phoneNum[i];
					EasyUtil.Uint32ToRegistro(singolo.group, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
					// The address steps must match the write sizes, 2 after the group and 10 after
					// the text, so each contact starts 12 registers after the one before. With 3
					// contacts this loop covers 36 registers.
					regAdresse += 2;
					EasyUtil.stringaToRegistro(singolo.contatto, 10, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, 10, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
					regAdresse += 10;
				}
				//20-conf.phoneNum.Count
				int counter;
				// Slots not used by a contact, up to 20, are cleared with zeroed 12-register
				// blocks. With 3 contacts, 17 blocks follow, giving 20 slots and 240 registers in
				// all. With 20 or more contacts the loop bound is zero or negative, so nothing is
				// cleared.
				for (counter = 0; counter < (20 - conf.phoneNum.Count); counter++)
				{
					// reg is resized to 12 and zeroed on every pass, because the steps before may
					// have left it at another length or full of packed text.
					EasyUtil.redim(ref reg, 12);
					for (i = 0; i < 12; i++)
					{
						reg[i] = 0;
					}
					risp = mRtu.Write_Multiple_Register(regAdresse, 12, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
					regAdresse += 12;
				}

				//7122-8222
				registri.getReg_LenFromLabel("MailContact", ref regAdresse, ref regLen);
				// Mail contacts follow the phone layout, but each slot is 26 registers: 2 for the
				// group mask and 24 for the address text. As with phones, the start comes from the
				// map and the steps are added by hand.
				int j;
				DataTypes.Contact doppio;
				// Each address moves regAdresse first by 2, then by 24. Three addresses cover 78
				// registers, and the loop below clears the other 17 slots.
				for (j = 0; j < conf.mailAdd.Count; j++)
				{
					doppio = (DataTypes.Contact)conf.mailAdd[j];
					EasyUtil.Uint32ToRegistro(doppio.group, ref reg, 0);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
					regAdresse += 2;
					EasyUtil.stringaToRegistro(doppio.contatto, 24, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, 24, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
					regAdresse += 24;
				}
				//20-conf.mailAdd.count
				int x;
				// The remaining mail slots up to 20 are cleared with zeroed 26-register blocks
				// (group and address, as written above).
				for (x = 0; x < (20 - conf.mailAdd.Count); x++)
				{
					// As with phones, the buffer is resized and zeroed inside the loop, so a
					// cleared slot never carries text left over from the last real address.
					EasyUtil.redim(ref reg, 26);
					for (i = 0; i < 26; i++)
					{
						reg[i] = 0;
					}
					risp = mRtu.Write_Multiple_Register(regAdresse, 26, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
					regAdresse += 26;
				}
			#endregion
				// Milestone and time stamp after both contact tables. By this point, 40 contact
				// slots of fixed size have always been written.
				bar.Value = 15;
				ts = stopWatch.Elapsed;
				txtTime.Text += Environment.NewLine + ts.ToString();
			#region INGRESSI DIGITALI - TIPOLOGIA


				//doppio ingresso - solo nelle versioni plus - modbus reg 3361-3363

				if (isZgprs)
				{
					// When isZgprs is true, io_din_flags receives the raw SelectedIndex of
					// comboBoxTipoDigIn. The combo's item order must therefore match the values
					// the register takes. Index 1 here is the same choice that set nowTime. The
					// log section later reads this register back and changes only bit 15.
					registri.getReg_LenFromLabel("io_din_flags", ref regAdresse, ref regLen);
					tempReg = comboBoxTipoDigIn.SelectedIndex;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
				}
			#endregion
			#region PESATURA


				// 3368-3385

				if ((myApp.codice & 23) > 0)
				{
					// Weighing runs when myApp.codice shares a bit with 23, that is bit 0, 1, 2 or
					// 4. Each of the four channels sends a 32-bit value from sendModPesiVal as two
					// registers, then a decimal register set to 0x8000 when its enable combo is on
					// index 1 and to 0 otherwise.
					registri.getReg_LenFromLabel("pesatura_val_1", ref regAdresse, ref regLen);
					// sendModPesiVal converts the NumericUpDown passed by reference. The result is
					// split by int32ToRegistro, the signed counterpart of Uint32ToRegistro, and
					// exactly two registers are written whatever regLen says.
					EasyUtil.int32ToRegistro(sendModPesiVal(ref numericUpDownPesoVal_1), ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					registri.getReg_LenFromLabel("pesatura_dec_1", ref regAdresse, ref regLen);
					// Only bit 15 is ever set in this register by this code.
					// Convert.ToInt32(0x8000) is simply 32768. The disabled case writes a plain 0,
					// so no other bit set in the device register survives this write.
					if (comboBoxPesatura_abil_1.SelectedIndex == 1)
					{
						tempReg = Convert.ToInt32(0x8000);
					}
					else
					{
						tempReg = Convert.ToInt32(0x0000);
					}
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					// Channels 2 to 4 repeat channel 1 with their own numeric control, enable
					// combo and labels. None of them depends on the others, but each failure still
					// stops the whole run.
					registri.getReg_LenFromLabel("pesatura_val_2", ref regAdresse, ref regLen);
					EasyUtil.int32ToRegistro(sendModPesiVal(ref numericUpDownPesoVal_2), ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					registri.getReg_LenFromLabel("pesatura_dec_2", ref regAdresse, ref regLen);
					if (comboBoxPesatura_abil_2.SelectedIndex == 1)
					{
						tempReg = Convert.ToInt32(0x8000);
					}
					else
					{
						tempReg = Convert.ToInt32(0x0000);
					}
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					registri.getReg_LenFromLabel("pesatura_val_3", ref regAdresse, ref regLen);
					EasyUtil.int32ToRegistro(sendModPesiVal(ref numericUpDownPesoVal_3), ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					registri.getReg_LenFromLabel("pesatura_dec_3", ref regAdresse, ref regLen);
					if (comboBoxPesatura_abil_3.SelectedIndex == 1)
					{
						tempReg = Convert.ToInt32(0x8000);
					}
					else
					{
						tempReg = Convert.ToInt32(0x0000);
					}
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					registri.getReg_LenFromLabel("pesatura_val_4", ref regAdresse, ref regLen);
					EasyUtil.int32ToRegistro(sendModPesiVal(ref numericUpDownPesoVal_4), ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					registri.getReg_LenFromLabel("pesatura_dec_4", ref regAdresse, ref regLen);
					if (comboBoxPesatura_abil_4.SelectedIndex == 1)
					{
						tempReg = Convert.ToInt32(0x8000);
					}
					else
					{
						tempReg = Convert.ToInt32(0x0000);
					}
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
				}
			#endregion
				// Milestone before the digital inputs. Reached even when weighing was skipped.
				bar.Value = 20;
				ts = stopWatch.Elapsed;
				txtTime.Text += Environment.NewLine + ts.ToString();

				#region INGRESSI DIGITALI
				//maschera ingressi da reg modbus 9012 a 9026
				if ((myApp.codice & 7) > 0)
				{
					#region INGRESSI DIGITALI 1

					// Digital inputs need myApp.codice sharing a bit with 7, that is bit 0, 1 or
					// 2. Each of the four inputs runs the same sequence: input flags, condition,
					// alarm flags, operator blocks, rearm, alarm text, group, filter delay, return
					// text and, if enabled, the return operator. The flags register is read from
					// the device and written back, so setFlagsDigitalIn works on the current
					// device value rather than on zero.
					registri.getReg_LenFromLabel("DI1_flags", ref regAdresse, ref regLen);
					// setFlagsDigitalIn is called twice per input with the same type combo: 0x00
					// for the DIn_flags register and 0x01 for the condition register. The third
					// argument selects which of the two encodings is produced.
					reg = mRtu.Read_Holding_Registers(regAdresse, 1);
					tempReg = reg[0];
					setFlagsDigitalIn(comboBoxDigIn1TipoAl, ref tempReg, 0x00);
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					// The condition register gets its own read, so bits that setFlagsDigitalIn
					// leaves alone in that register are kept.
					registri.getReg_LenFromLabel("condizione_DigIn1Al", ref regAdresse, ref regLen);
					reg = mRtu.Read_Holding_Registers(regAdresse, 1);
					tempReg = reg[0];
					setFlagsDigitalIn(comboBoxDigIn1TipoAl, ref tempReg, (int)0x01);
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					// isZgprs selects the old format, a single flag register written from tempReg.
					// Otherwise the new format fills a two-register flag pair and then the
					// operator blocks. setFlagEventoAllarmeOLD gets tempReg by reference, and the
					// value it leaves there is what is written.
					if (isZgprs) //ALLARMI CON LA VERSIONE VECCHIA DI FLAG
					{
						registri.getReg_LenFromLabel("flag_DigIn1Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeOLD(ref comboBoxDigIn1EnableAl, ref checkBoxDigIn1InviaSmsAl, ref checkBoxDigIn1InviaMailAl, ref checkBoxDigIn1EseguiComandoAl,
												ref tempReg);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					else //ALLARMI CON NUOVA VERSIONE DI FLAG
					{
						// setFlagEventoAllarmeNEW fills reg from the enable combo and the SMS,
						// mail and command checkboxes. The first two registers of reg are then
						// written as the flag pair.
						registri.getReg_LenFromLabel("flag_DigIn1Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeNEW(ref comboBoxDigIn1EnableAl, ref checkBoxDigIn1InviaSmsAl, ref checkBoxDigIn1InviaMailAl, ref checkBoxDigIn1EseguiComandoAl,
												ref reg);
						//anche la join è inclusa nel registro
						if (comboBoxDigIn1TipoAl.SelectedIndex == 4) //se è in joint
						{
							// Type index 4 is the joint mode. It adds 0x02 to the first flag
							// register, so 0x0081 becomes 0x0083. Because the value is added
							// rather than OR-ed, the result is only right while
							// setFlagEventoAllarmeNEW leaves that bit clear.
							reg[0] = reg[0] + 0x02;
						}

						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("operatore_1_DigIn1Al", ref regAdresse, ref regLen);
						// The operator block is read with its mapped length and then edited by
						// setOperatoreEvento from the same enable and action controls plus the
						// three command combos. The whole block is written back. An empty read
						// counts as a failure, the same as an empty write reply.
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						setOperatoreEvento(ref comboBoxDigIn1EnableAl, ref checkBoxDigIn1InviaSmsAl, ref checkBoxDigIn1InviaMailAl, ref checkBoxDigIn1EseguiComandoAl,
										   ref comboBoxDigIn1ComandoAl, ref comboBoxDigIn1Comando2Al, ref comboBoxDigIn1Comando3Al, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						// In joint mode the second operator block is filled the same way. Its
						// second register then gets the message index in the high byte, while its
						// low byte is kept: with reg[1] = 0x1234 and index 7 the result is 0x0734.
						if (comboBoxDigIn1TipoAl.SelectedIndex == 4)
						{
							registri.getReg_LenFromLabel("operatore_2_DigIn1Al", ref regAdresse, ref regLen);
							reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
							if (reg.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}

							setOperatoreEvento(ref comboBoxDigIn1EnableAl, ref checkBoxDigIn1InviaSmsAl, ref checkBoxDigIn1InviaMailAl,
											   ref checkBoxDigIn1EseguiComandoAl, ref comboBoxDigIn1ComandoAl,
											   ref comboBoxDigIn1Comando2Al, ref comboBoxDigIn1Comando3Al, ref reg);
							//introducco il messagio in due - questo è il secondo registro
							reg[1] = (reg[1] & 0x00FF) + (Convert.ToInt32(MSG_DigIn1) << 8);
							// The write count is regLen from the operatore_2 lookup, the same
							// length used for the read, so the block written is the block that was
							// read.
							risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}
						}
					}


					//riarmo 3283-3299 - da 9023-9026
					registri.getReg_LenFromLabel("riarmo_DigIn1Al", ref regAdresse, ref regLen);
					// The rearm value is cut to int and written as one register. Like the other
					// counts on this form, it is not checked here against any range.
					tempReg = (int)numericUpDownDigIn1InibAl.Value;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//messaggi di testo
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					// Message texts live in one table that starts at the messaggi address, and
					// each slot is regLen registers long. An event's text sits at its MSG index
					// times regLen past that base, so with index 3 and a length of 20 it starts 60
					// registers in. The return text uses the next slot, index + 1.
					regAdresse += (Convert.ToInt32(MSG_DigIn1) * regLen);
					EasyUtil.stringaToRegistro(textBoxDigIn1TestoAl.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//gruppo inviato...
					registri.getReg_LenFromLabel("group_DigIn1Al", ref regAdresse, ref regLen);
					// The destination group for this input comes from conf.DigIn1, not from a
					// control on this page, and is sent as a two-register 32-bit value.
					EasyUtil.Uint32ToRegistro(conf.DigIn1, ref reg, 0);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
					//delay allarme

					registri.getReg_LenFromLabel("DigIn1Delay", ref regAdresse, ref regLen);
					// The filter delay is multiplied by 10 before the cast cuts it, so 1.55 is
					// sent as 15 and 0.04 as 0.
					tempReg = (int)(numericUpDownDigIn1FiltroAl.Value * 10);
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
					// The return text goes to the slot right after the alarm text whether or not
					// return is enabled. Only the operator edit below depends on the return combo.
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					regAdresse += ((Convert.ToInt32(MSG_DigIn1) + 1) * regLen);
					EasyUtil.stringaToRegistro(textBoxDigIn1TestoRientro.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//se è abilitato il rientro allarme
					if (comboBoxDigIn1EnablRientro.SelectedIndex == 1)
					{
						//setto il secondo registro dei due si rientro allarme.
						registri.getReg_LenFromLabel("operatore_2_DigIn1Al", ref regAdresse, ref regLen);
						// With return enabled, the second operator block is read again and passed
						// to setInversoOperatoreEvento with the return slot index MSG + 1. In
						// joint mode this same block was already written above, so this read picks
						// up that version and the result adds both edits.
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						//bisogna leggere il registro prima di scriverlo perché impostato a "1000";
						setInversoOperatoreEvento(ref comboBoxDigIn1EnablRientro, ref checkBoxDigIn1InviaSmsAl, ref checkBoxDigIn1InviaMailAl,
												  Convert.ToInt32(MSG_DigIn1) + 1, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					#endregion
					#region INGRESSI DIGITALI 2

					// Input 2 repeats the input 1 sequence with its own controls, labels and
					// MSG_DigIn2. No shared helper keeps the four copies aligned, so a change to
					// one input's steps has to be made in each of them.
					registri.getReg_LenFromLabel("DI2_flags", ref regAdresse, ref regLen);
					reg = mRtu.Read_Holding_Registers(regAdresse, 1);
					tempReg = reg[0];
					setFlagsDigitalIn(comboBoxDigIn2TipoAl, ref tempReg, 0x00);
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					registri.getReg_LenFromLabel("condizione_DigIn2Al", ref regAdresse, ref regLen);
					reg = mRtu.Read_Holding_Registers(regAdresse, 1);
					tempReg = reg[0];
					setFlagsDigitalIn(comboBoxDigIn2TipoAl, ref tempReg, (int)0x01);
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					// Old or new flag format is chosen per input with the same isZgprs test, so
					// all four inputs always use the same format in one run.
					if (isZgprs) //ALLARMI CON LA VERSIONE VECCHIA DI FLAG
					{
						registri.getReg_LenFromLabel("flag_DigIn2Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeOLD(ref comboBoxDigIn2EnableAl, ref checkBoxDigIn2InviaSmsAl, ref checkBoxDigIn2InviaMailAl, ref checkBoxDigIn2EseguiComandoAl,
												ref tempReg);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					else //ALLARMI CON NUOVA VERSIONE DI FLAG E' INLUSA ANCHE LA JOIN ON
					{
						registri.getReg_LenFromLabel("flag_DigIn2Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeNEW(ref comboBoxDigIn2EnableAl, ref checkBoxDigIn2InviaSmsAl, ref checkBoxDigIn2InviaMailAl, ref checkBoxDigIn2EseguiComandoAl,
												ref reg);
						// Joint mode for input 2 also adds 0x02 to the first flag register. The
						// same rule applies: it is only right if that bit starts clear.
						if (comboBoxDigIn2TipoAl.SelectedIndex == 4) //se è in joint
						{
							reg[0] = reg[0] + 0x02;
						}
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("operatore_1_DigIn2Al", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						setOperatoreEvento(ref comboBoxDigIn2EnableAl, ref checkBoxDigIn2InviaSmsAl, ref checkBoxDigIn2InviaMailAl, ref checkBoxDigIn2EseguiComandoAl,
										   ref comboBoxDigIn2ComandoAl, ref comboBoxDigIn2Comando2Al, ref comboBoxDigIn2Comando3Al, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						if (comboBoxDigIn2TipoAl.SelectedIndex == 4)
						{
							// The second operator block of input 2 is only touched here in joint
							// mode. The return step further down may read and rewrite it again.
							registri.getReg_LenFromLabel("operatore_2_DigIn2Al", ref regAdresse, ref regLen);
							reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
							if (reg.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}
							setOperatoreEvento(ref comboBoxDigIn2EnableAl, ref checkBoxDigIn2InviaSmsAl, ref checkBoxDigIn2InviaMailAl,
											   ref checkBoxDigIn2EseguiComandoAl,
											   ref comboBoxDigIn2ComandoAl, ref comboBoxDigIn2Comando2Al, ref comboBoxDigIn2Comando3Al, ref reg);
							//introducco il messaggio in due - questo è il secondo registro
							reg[1] = (reg[1] & 0x00FF) + (Convert.ToInt32(MSG_DigIn2) << 8);
							risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}
						}
					}


					//riarmo 3283-3299 - da 9028-9031
					registri.getReg_LenFromLabel("riarmo_DigIn2Al", ref regAdresse, ref regLen);
					tempReg = (int)numericUpDownDigIn2InibAl.Value;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//messaggi di testo
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					// Input 2's alarm text slot comes from MSG_DigIn2. If two inputs had the same
					// index they would overwrite each other's text.
					regAdresse += (Convert.ToInt32(MSG_DigIn2) * regLen);
					EasyUtil.stringaToRegistro(textBoxDigIn2TestoAl.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//gruppo inviato...
					registri.getReg_LenFromLabel("group_DigIn2Al", ref regAdresse, ref regLen);
					EasyUtil.Uint32ToRegistro(conf.DigIn2, ref reg, 0);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
					//delay allarme

					registri.getReg_LenFromLabel("DigIn2Delay", ref regAdresse, ref regLen);
					tempReg = (int)(numericUpDownDigIn2FiltroAl.Value * 10);
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					// The return text of input 2 sits at MSG_DigIn2 + 1. The index scheme assumes
					// each event reserves two neighbouring slots.
					regAdresse += ((Convert.ToInt32(MSG_DigIn2) + 1) * regLen);
					EasyUtil.stringaToRegistro(textBoxDigIn2TestoRientro.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//se è abilitato il rientro allarme
					if (comboBoxDigIn2EnablRientro.SelectedIndex == 1)
					{
						//setto il secondo registro dei due si rientro allarme.
						registri.getReg_LenFromLabel("operatore_2_DigIn2Al", ref regAdresse, ref regLen);
						// As for input 1, the return operator is read fresh, so any joint edit
						// written a few steps earlier is kept and added to here.
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
						//bisogna leggere il registro prima di scriverlo perché impostato a "1000";
						setInversoOperatoreEvento(ref comboBoxDigIn2EnablRientro, ref checkBoxDigIn2InviaSmsAl, ref checkBoxDigIn2InviaMailAl,
												  Convert.ToInt32(MSG_DigIn2) + 1, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					#endregion
					#region INGRESSI DIGITALI 3

					// Input 3 follows the same order. Because its flags and condition registers
					// are read again from the device, the values the device returns may include
					// settings not shown on this form.
					registri.getReg_LenFromLabel("DI3_flags", ref regAdresse, ref regLen);
					reg = mRtu.Read_Holding_Registers(regAdresse, 1);
					tempReg = reg[0];
					setFlagsDigitalIn(comboBoxDigIn3TipoAl, ref tempReg, 0x00);
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					registri.getReg_LenFromLabel("condizione_DigIn3Al", ref regAdresse, ref regLen);
					reg = mRtu.Read_Holding_Registers(regAdresse, 1);
					tempReg = reg[0];
					setFlagsDigitalIn(comboBoxDigIn3TipoAl, ref tempReg, (int)0x01);
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					// Old format for input 3: one flag register built from the enable and action
					// controls, and no operator blocks are written.
					if (isZgprs) //ALLARMI CON LA VERSIONE VECCHIA DI FLAG
					{
						registri.getReg_LenFromLabel("flag_DigIn3Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeOLD(ref comboBoxDigIn3EnableAl, ref checkBoxDigIn3InviaSmsAl, ref checkBoxDigIn3InviaMailAl, ref checkBoxDigIn3EseguiComandoAl,
												ref tempReg);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					else //ALLARMI CON NUOVA VERSIONE DI FLAG
					{
						registri.getReg_LenFromLabel("flag_DigIn3Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeNEW(ref comboBoxDigIn3EnableAl, ref checkBoxDigIn3InviaSmsAl, ref checkBoxDigIn3InviaMailAl, ref checkBoxDigIn3EseguiComandoAl,
												ref reg);
						if (comboBoxDigIn3TipoAl.SelectedIndex == 4) //se è in joint
						{
							reg[0] = reg[0] + 0x02;
						}

						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("operatore_1_DigIn3Al", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}


						setOperatoreEvento(ref comboBoxDigIn3EnableAl, ref checkBoxDigIn3InviaSmsAl, ref checkBoxDigIn3InviaMailAl, ref checkBoxDigIn3EseguiComandoAl,
										   ref comboBoxDigIn3ComandoAl, ref comboBoxDigIn3Comando2Al, ref comboBoxDigIn3Comando3Al, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						// Joint handling for input 3 puts MSG_DigIn3 into the high byte of the
						// second operator register, the same way as for the other inputs.
						if (comboBoxDigIn3TipoAl.SelectedIndex == 4)
						{
							registri.getReg_LenFromLabel("operatore_2_DigIn3Al", ref regAdresse, ref regLen);
							reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
							if (reg.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}
							setOperatoreEvento(ref comboBoxDigIn3EnableAl, ref checkBoxDigIn3InviaSmsAl, ref checkBoxDigIn3InviaMailAl,
											   ref checkBoxDigIn3EseguiComandoAl,
											   ref comboBoxDigIn3ComandoAl, ref comboBoxDigIn3Comando2Al, ref comboBoxDigIn3Comando3Al, ref reg);
							//introducco il messaggio in due - questo è il secondo registro
							reg[1] = (reg[1] & 0x00FF) + (Convert.ToInt32(MSG_DigIn3) << 8);
							risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}
						}
					}


					//riarmo 3283-3299 - da 9033-9036
					registri.getReg_LenFromLabel("riarmo_DigIn3Al", ref regAdresse, ref regLen);
					tempReg = (int)numericUpDownDigIn3InibAl.Value;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//messaggi di testo
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					// Text slot for input 3. The base address and slot length come from a new
					// messaggi lookup each time, because the steps in between overwrite regAdresse
					// and regLen.
					regAdresse += (Convert.ToInt32(MSG_DigIn3) * regLen);
					EasyUtil.stringaToRegistro(textBoxDigIn3TestoAl.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//gruppo inviato...
					registri.getReg_LenFromLabel("group_DigIn3Al", ref regAdresse, ref regLen);
					EasyUtil.Uint32ToRegistro(conf.DigIn3, ref reg, 0);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
					//delay allarme

					registri.getReg_LenFromLabel("DigIn3Delay", ref regAdresse, ref regLen);
					tempReg = (int)(numericUpDownDigIn3FiltroAl.Value * 10);
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					regAdresse += ((Convert.ToInt32(MSG_DigIn3) + 1) * regLen);
					EasyUtil.stringaToRegistro(textBoxDigIn3TestoRientro.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//se è abilitato il rientro allarme
					if (comboBoxDigIn3EnablRientro.SelectedIndex == 1)
					{
						//setto il secondo registro dei due si rientro allarme.
						registri.getReg_LenFromLabel("operatore_2_DigIn3Al", ref regAdresse, ref regLen);
						// Return operator for input 3, read before it is rewritten, as for the
						// other inputs.
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
						//bisogna leggere il registro prima di scriverlo perché impostato a "1000";
						setInversoOperatoreEvento(ref comboBoxDigIn3EnablRientro, ref checkBoxDigIn3InviaSmsAl, ref checkBoxDigIn3InviaMailAl,
												  Convert.ToInt32(MSG_DigIn3) + 1, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					#endregion
					#region INGRESSI DIGITALI 4

					// Input 4 is the last copy of the sequence. The DI4_flags register it writes
					// here is read again later by the delta, leak and hour counter sections, which
					// then start from this value.
					registri.getReg_LenFromLabel("DI4_flags", ref regAdresse, ref regLen);
					reg = mRtu.Read_Holding_Registers(regAdresse, 1);
					tempReg = reg[0];
					setFlagsDigitalIn(comboBoxDigIn4TipoAl, ref tempReg, 0x00);
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					registri.getReg_LenFromLabel("condizione_DigIn4Al", ref regAdresse, ref regLen);
					reg = mRtu.Read_Holding_Registers(regAdresse, 1);
					tempReg = reg[0];
					setFlagsDigitalIn(comboBoxDigIn4TipoAl, ref tempReg, (int)0x01);
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					// Old format for input 4. As with the others, tempReg goes through
					// setFlagEventoAllarmeOLD by reference.
					if (isZgprs) //ALLARMI CON LA VERSIONE VECCHIA DI FLAG
					{
						registri.getReg_LenFromLabel("flag_DigIn4Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeOLD(ref comboBoxDigIn4EnableAl, ref checkBoxDigIn4InviaSmsAl, ref checkBoxDigIn4InviaMailAl, ref checkBoxDigIn4EseguiComandoAl,
												ref tempReg);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					else //ALLARMI CON NUOVA VERSIONE DI FLAG
					{
						registri.getReg_LenFromLabel("flag_DigIn4Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeNEW(ref comboBoxDigIn4EnableAl, ref checkBoxDigIn4InviaSmsAl, ref checkBoxDigIn4InviaMailAl, ref checkBoxDigIn4EseguiComandoAl,
												ref reg);
						if (comboBoxDigIn4TipoAl.SelectedIndex == 4) //se è in joint
						{
							reg[0] = reg[0] + 0x02;
						}

						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("operatore_1_DigIn4Al", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						setOperatoreEvento(ref comboBoxDigIn4EnableAl, ref checkBoxDigIn4InviaSmsAl, ref checkBoxDigIn4InviaMailAl, ref checkBoxDigIn4EseguiComandoAl,
										   ref comboBoxDigIn4ComandoAl, ref comboBoxDigIn4Comando2Al, ref comboBoxDigIn4Comando3Al, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						// In joint mode input 4 writes its second operator block with MSG_DigIn4
						// in the high byte of its second register.
						if (comboBoxDigIn4TipoAl.SelectedIndex == 4)
						{
							registri.getReg_LenFromLabel("operatore_2_DigIn4Al", ref regAdresse, ref regLen);
							reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
							if (reg.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}

							setOperatoreEvento(ref comboBoxDigIn4EnableAl, ref checkBoxDigIn4InviaSmsAl, ref checkBoxDigIn4InviaMailAl,
											   ref checkBoxDigIn4EseguiComandoAl,
											   ref comboBoxDigIn4ComandoAl, ref comboBoxDigIn4Comando2Al, ref comboBoxDigIn4Comando3Al, ref reg);
							//introducco il messaggio in due - questo è il secondo registro
							reg[1] = (reg[1] & 0x00FF) + (Convert.ToInt32(MSG_DigIn4) << 8);
							risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}
						}
					}


					//riarmo 3283-3299 - da 9038-9041
					registri.getReg_LenFromLabel("riarmo_DigIn4Al", ref regAdresse, ref regLen);
					tempReg = (int)numericUpDownDigIn4InibAl.Value;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//messaggi di testo
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					// Input 4's alarm text is placed at MSG_DigIn4 times the slot length past the
					// messaggi base.
					regAdresse += (Convert.ToInt32(MSG_DigIn4) * regLen);
					EasyUtil.stringaToRegistro(textBoxDigIn4TestoAl.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//gruppo inviato...
					registri.getReg_LenFromLabel("group_DigIn4Al", ref regAdresse, ref regLen);
					EasyUtil.Uint32ToRegistro(conf.DigIn4, ref reg, 0);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
					//delay allarme

					registri.getReg_LenFromLabel("DigIn4Delay", ref regAdresse, ref regLen);
					tempReg = (int)(numericUpDownDigIn4FiltroAl.Value * 10);
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					regAdresse += ((Convert.ToInt32(MSG_DigIn4) + 1) * regLen);
					EasyUtil.stringaToRegistro(textBoxDigIn4TestoRientro.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//se è abilitato il rientro allarme
					if (comboBoxDigIn4EnablRientro.SelectedIndex == 1)
					{
						//setto il secondo registro dei due si rientro allarme.
						registri.getReg_LenFromLabel("operatore_2_DigIn4Al", ref regAdresse, ref regLen);
						// Return operator for input 4. This is the last step of the digital input
						// block, and the bar moves to 30 only after it.
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
						//bisogna leggere il registro prima di scriverlo perché impostato a "1000";
						setInversoOperatoreEvento(ref comboBoxDigIn4EnablRientro, ref checkBoxDigIn4InviaSmsAl, ref checkBoxDigIn4InviaMailAl,
												  Convert.ToInt32(MSG_DigIn4) + 1, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
				#endregion
				}
			#endregion
				// Milestone after the digital inputs. Reached even when they were skipped.
				bar.Value = 30;
				ts = stopWatch.Elapsed;
				txtTime.Text += Environment.NewLine + ts.ToString();
			#region CONTAIMPULSI E TOTALIZZATORI

				//maschera contaimpulsi da reg modbus 9043 a 9089
				if ((myApp.codice & 20) > 0)
				{
					#region TOTALIZZATORE 1
					// Totalizer and pulse counter alarms need myApp.codice sharing a bit with 20,
					// that is bit 2 or bit 4. Unlike digital inputs they have no condition
					// register, no return text and no joint mode. Each one writes flags, operator
					// block, rearm, text, group and a 32-bit threshold.
					if (isZgprs) //ALLARMI CON LA VERSIONE VECCHIA DI FLAG
					{
						registri.getReg_LenFromLabel("flag_Tot1Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeOLD(ref comboBoxTot1EnableAl, ref checkBoxTot1InviaSmsAl, ref checkBoxTot1InviaMailAl, ref checkBoxTot1EseguiComandoAl, ref tempReg);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					else //ALLARMI CON NUOVA VERSIONE DI FLAG
					{
						// The new format writes the two-register flag pair and then edits the
						// operator block read from the device. The old format writes only the
						// single flag register.
						registri.getReg_LenFromLabel("flag_Tot1Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeNEW(ref comboBoxTot1EnableAl, ref checkBoxTot1InviaSmsAl, ref checkBoxTot1InviaMailAl, ref checkBoxTot1EseguiComandoAl, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						// Only the first operator block exists for totalizers and counters. There
						// is no operatore_2 step in this section.
						registri.getReg_LenFromLabel("operatore_1_Tot1Al", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						setOperatoreEvento(ref comboBoxTot1EnableAl, ref checkBoxTot1InviaSmsAl, ref checkBoxTot1InviaMailAl, ref checkBoxTot1EseguiComandoAl,
										   ref comboBoxTot1ComandoAl, ref comboBoxTot1Comando2Al, ref comboBoxTot1Comando3Al, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}


					//riarmo 3300-3316  - da 9070 a 9075
					registri.getReg_LenFromLabel("riarmo_Tot1Al", ref regAdresse, ref regLen);
					// Rearm value for totalizer 1, cut to int and written as one register.
					tempReg = (int)numericUpDownTot1InibAl.Value;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//messaggi di testo
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					regAdresse += (Convert.ToInt32(MSG_Tot1) * regLen);
					EasyUtil.stringaToRegistro(textBoxTot1TestoAl.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//gruppo inviato...
					registri.getReg_LenFromLabel("group_Tot1Al", ref regAdresse, ref regLen);
					// The group mask comes from conf.Tot1 and is sent as two registers.
					EasyUtil.Uint32ToRegistro(conf.Tot1, ref reg, 0);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//gruppo inviato...
					registri.getReg_LenFromLabel("soglia_Tot1Al", ref regAdresse, ref regLen);
					// The threshold is cut to int and written as a signed 32-bit pair by
					// int32ToRegistro, so the device always receives exactly two registers for it.
					EasyUtil.int32ToRegistro((int)numericUpDownTot1Soglia.Value, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
					#endregion
					#region CONTIMPULSI 1

					// Pulse counter 1 has the same layout as totalizer 1, with its own labels,
					// controls, MSG_Cont1 and conf.Cont1.
					if (isZgprs) //ALLARMI CON LA VERSIONE VECCHIA DI FLAG
					{
						registri.getReg_LenFromLabel("flag_Cont1Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeOLD(ref comboBoxCont1EnableAl, ref checkBoxCont1InviaSmsAl,
												ref checkBoxCont1InviaMailAl, ref checkBoxCont1EseguiComandoAl, ref tempReg);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					else //ALLARMI CON NUOVA VERSIONE DI FLAG
					{
						registri.getReg_LenFromLabel("flag_Cont1Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeNEW(ref comboBoxCont1EnableAl, ref checkBoxCont1InviaSmsAl,
												ref checkBoxCont1InviaMailAl, ref checkBoxCont1EseguiComandoAl, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("operatore_1_Cont1Al", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						setOperatoreEvento(ref comboBoxCont1EnableAl, ref checkBoxCont1InviaSmsAl,
										   ref checkBoxCont1InviaMailAl, ref checkBoxCont1EseguiComandoAl,
										   ref comboBoxCont1ComandoAl,
										   ref comboBoxCont1Comando2Al, ref comboBoxCont1Comando3Al, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}

					//riarmo 3386-3402  - da 9091 a 9095
					registri.getReg_LenFromLabel("riarmo_Cont1Al", ref regAdresse, ref regLen);
					tempReg = (int)numericUpDownCont1InibAl.Value;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//messaggi di testo
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					regAdresse += (Convert.ToInt32(MSG_Cont1) * regLen);
					EasyUtil.stringaToRegistro(textBoxCont1TestoAl.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//gruppo inviato...
					registri.getReg_LenFromLabel("group_Cont1Al", ref regAdresse, ref regLen);
					// Counter 1's group mask comes from conf, like all the other alarm groups in
					// this method.
					EasyUtil.Uint32ToRegistro(conf.Cont1, ref reg, 0);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//gruppo inviato...
					registri.getReg_LenFromLabel("soglia_Cont1Al", ref regAdresse, ref regLen);
					EasyUtil.int32ToRegistro((int)numericUpDownCont1Soglia.Value, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
					#endregion
					#region TOTALIZZATORE 2

					// Totalizer 2 starts the second pair. Totalizers and counters alternate in
					// this block: Tot1, Cont1, Tot2, Cont2.
					if (isZgprs) //ALLARMI CON LA VERSIONE VECCHIA DI FLAG
					{
						registri.getReg_LenFromLabel("flag_Tot2Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeOLD(ref comboBoxTot2EnableAl, ref checkBoxTot2InviaSmsAl, ref checkBoxTot2InviaMailAl, ref checkBoxTot2EseguiComandoAl, ref tempReg);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					else //ALLARMI CON NUOVA VERSIONE DI FLAG
					{
						registri.getReg_LenFromLabel("flag_Tot2Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeNEW(ref comboBoxTot2EnableAl, ref checkBoxTot2InviaSmsAl, ref checkBoxTot2InviaMailAl, ref checkBoxTot2EseguiComandoAl, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("operatore_1_Tot2Al", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						setOperatoreEvento(ref comboBoxTot2EnableAl, ref checkBoxTot2InviaSmsAl, ref checkBoxTot2InviaMailAl, ref checkBoxTot2EseguiComandoAl,
										   ref comboBoxTot2ComandoAl, ref comboBoxTot2Comando2Al, ref comboBoxTot2Comando3Al, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}


					//riarmo 3386-3402  - da 9097-9100
					registri.getReg_LenFromLabel("riarmo_Tot2Al", ref regAdresse, ref regLen);
					tempReg = (int)numericUpDownTot2InibAl.Value;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//messaggi di testo
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					regAdresse += (Convert.ToInt32(MSG_Tot2) * regLen);
					EasyUtil.stringaToRegistro(textBoxTot2TestoAl.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//gruppo inviato...
					registri.getReg_LenFromLabel("group_Tot2Al", ref regAdresse, ref regLen);
					EasyUtil.Uint32ToRegistro(conf.Tot2, ref reg, 0);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					registri.getReg_LenFromLabel("soglia_Tot2Al", ref regAdresse, ref regLen);
					EasyUtil.int32ToRegistro((int)numericUpDownTot2Soglia.Value, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
					#endregion
					#region CONTIMPULSI 2

					// Counter 2 closes the first group. Its threshold write is the last request
					// before the second group's test.
					if (isZgprs) //ALLARMI CON LA VERSIONE VECCHIA DI FLAG
					{
						registri.getReg_LenFromLabel("flag_Cont2Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeOLD(ref comboBoxCont2EnableAl, ref checkBoxCont2InviaSmsAl, ref checkBoxCont2InviaMailAl, ref checkBoxCont2EseguiComandoAl,
												ref tempReg);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					else //ALLARMI CON NUOVA VERSIONE DI FLAG
					{
						registri.getReg_LenFromLabel("flag_Cont2Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeNEW(ref comboBoxCont2EnableAl, ref checkBoxCont2InviaSmsAl, ref checkBoxCont2InviaMailAl, ref checkBoxCont2EseguiComandoAl,
												ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("operatore_1_Cont2Al", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						setOperatoreEvento(ref comboBoxCont2EnableAl, ref checkBoxCont2InviaSmsAl, ref checkBoxCont2InviaMailAl, ref checkBoxCont2EseguiComandoAl,
										   ref comboBoxCont2ComandoAl, ref comboBoxCont2Comando2Al, ref comboBoxCont2Comando3Al, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					//riarmo 3386-3402  - da 9102-9105
					registri.getReg_LenFromLabel("riarmo_Cont2Al", ref regAdresse, ref regLen);
					tempReg = (int)numericUpDownCont2InibAl.Value;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//messaggi di testo
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					regAdresse += (Convert.ToInt32(MSG_Cont2) * regLen);
					EasyUtil.stringaToRegistro(textBoxCont2TestoAl.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//gruppo inviato...
					registri.getReg_LenFromLabel("group_Cont2Al", ref regAdresse, ref regLen);
					EasyUtil.Uint32ToRegistro(conf.Cont2, ref reg, 0);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					registri.getReg_LenFromLabel("soglia_Cont2Al", ref regAdresse, ref regLen);
					EasyUtil.int32ToRegistro((int)numericUpDownCont2Soglia.Value, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
					#endregion
				}

				//maschera totalizzatori 3 da 9106 a 9150
				if ((myApp.codice & 20) > 0)
				{
					#region TOTALIZZATORE 3
					// The second group is checked against the same mask, 20, as the first, so both
					// groups are always sent together or both skipped. Totalizer 3 follows the
					// same steps as totalizers 1 and 2.
					if (isZgprs) //ALLARMI CON LA VERSIONE VECCHIA DI FLAG
					{
						registri.getReg_LenFromLabel("flag_Tot3Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeOLD(ref comboBoxTot3EnableAl, ref checkBoxTot3InviaSmsAl, ref checkBoxTot3InviaMailAl, ref checkBoxTot3EseguiComandoAl, ref tempReg);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					else //ALLARMI CON NUOVA VERSIONE DI FLAG
					{
						registri.getReg_LenFromLabel("flag_Tot3Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeNEW(ref comboBoxTot3EnableAl, ref checkBoxTot3InviaSmsAl, ref checkBoxTot3InviaMailAl, ref checkBoxTot3EseguiComandoAl, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("operatore_1_Tot3Al", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						setOperatoreEvento(ref comboBoxTot3EnableAl, ref checkBoxTot3InviaSmsAl, ref checkBoxTot3InviaMailAl, ref checkBoxTot3EseguiComandoAl,
										   ref comboBoxTot3ComandoAl, ref comboBoxTot3Comando2Al, ref comboBoxTot3Comando3Al, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}



					//riarmo 3403-3419  - da 9117-9120
					registri.getReg_LenFromLabel("riarmo_Tot3Al", ref regAdresse, ref regLen);
					tempReg = (int)numericUpDownTot3InibAl.Value;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//messaggi di testo
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					regAdresse += (Convert.ToInt32(MSG_Tot3) * regLen);
					EasyUtil.stringaToRegistro(textBoxTot3TestoAl.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//gruppo inviato...
					registri.getReg_LenFromLabel("group_Tot3Al", ref regAdresse, ref regLen);
					EasyUtil.Uint32ToRegistro(conf.Tot3, ref reg, 0);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//gruppo inviato...
					registri.getReg_LenFromLabel("soglia_Tot3Al", ref regAdresse, ref regLen);
					EasyUtil.int32ToRegistro((int)numericUpDownTot3Soglia.Value, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
					#endregion
					#region CONTIMPULSI 3

					// Counter 3 keeps the same order of steps: flags, operator block in the new
					// format, rearm, text, group, threshold.
					if (isZgprs) //ALLARMI CON LA VERSIONE VECCHIA DI FLAG
					{
						registri.getReg_LenFromLabel("flag_Cont3Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeOLD(ref comboBoxCont3EnableAl, ref checkBoxCont3InviaSmsAl, ref checkBoxCont3InviaMailAl, ref checkBoxCont3EseguiComandoAl,
												ref tempReg);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					else //ALLARMI CON NUOVA VERSIONE DI FLAG
					{
						registri.getReg_LenFromLabel("flag_Cont3Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeNEW(ref comboBoxCont3EnableAl, ref checkBoxCont3InviaSmsAl, ref checkBoxCont3InviaMailAl, ref checkBoxCont3EseguiComandoAl,
												ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("operatore_1_Cont3Al", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}


						setOperatoreEvento(ref comboBoxCont3EnableAl, ref checkBoxCont3InviaSmsAl, ref checkBoxCont3InviaMailAl, ref checkBoxCont3EseguiComandoAl,
										   ref comboBoxCont3ComandoAl, ref comboBoxCont3Comando2Al, ref comboBoxCont3Comando3Al, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}

					//riarmo 3386-3402  - da 9122-9125
					registri.getReg_LenFromLabel("riarmo_Cont3Al", ref regAdresse, ref regLen);
					tempReg = (int)numericUpDownCont3InibAl.Value;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//messaggi di testo
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					regAdresse += (Convert.ToInt32(MSG_Cont3) * regLen);
					EasyUtil.stringaToRegistro(textBoxCont3TestoAl.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//gruppo inviato...
					registri.getReg_LenFromLabel("group_Cont3Al", ref regAdresse, ref regLen);
					EasyUtil.Uint32ToRegistro(conf.Cont3, ref reg, 0);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					registri.getReg_LenFromLabel("soglia_Cont3Al", ref regAdresse, ref regLen);
					EasyUtil.int32ToRegistro((int)numericUpDownCont3Soglia.Value, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
					#endregion
					#region TOTALIZZATORE 4

					// Totalizer 4, with MSG_Tot4 and conf.Tot4.
					if (isZgprs) //ALLARMI CON LA VERSIONE VECCHIA DI FLAG
					{
						registri.getReg_LenFromLabel("flag_Tot4Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeOLD(ref comboBoxTot4EnableAl, ref checkBoxTot4InviaSmsAl, ref checkBoxTot4InviaMailAl, ref checkBoxTot4EseguiComandoAl, ref tempReg);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					else //ALLARMI CON NUOVA VERSIONE DI FLAG
					{
						registri.getReg_LenFromLabel("flag_Tot4Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeNEW(ref comboBoxTot4EnableAl, ref checkBoxTot4InviaSmsAl, ref checkBoxTot4InviaMailAl, ref checkBoxTot4EseguiComandoAl, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("operatore_1_Tot4Al", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						setOperatoreEvento(ref comboBoxTot4EnableAl, ref checkBoxTot4InviaSmsAl, ref checkBoxTot4InviaMailAl, ref checkBoxTot4EseguiComandoAl,
										   ref comboBoxTot4ComandoAl, ref comboBoxTot4Comando2Al, ref comboBoxTot4Comando3Al, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}


					//riarmo 3386-3402  - da 9127-9130
					registri.getReg_LenFromLabel("riarmo_Tot4Al", ref regAdresse, ref regLen);
					tempReg = (int)numericUpDownTot4InibAl.Value;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//messaggi di testo
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					regAdresse += (Convert.ToInt32(MSG_Tot4) * regLen);
					EasyUtil.stringaToRegistro(textBoxTot4TestoAl.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//gruppo inviato...
					registri.getReg_LenFromLabel("group_Tot4Al", ref regAdresse, ref regLen);
					EasyUtil.Uint32ToRegistro(conf.Tot4, ref reg, 0);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					registri.getReg_LenFromLabel("soglia_Tot4Al", ref regAdresse, ref regLen);
					EasyUtil.int32ToRegistro((int)numericUpDownTot4Soglia.Value, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
					#endregion
					#region CONTIMPULSI 4

					// Counter 4 is the last alarm in this block. Its threshold write comes just
					// before the bar moves to 40.
					if (isZgprs) //ALLARMI CON LA VERSIONE VECCHIA DI FLAG
					{
						registri.getReg_LenFromLabel("flag_Cont4Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeOLD(ref comboBoxCont4EnableAl, ref checkBoxCont4InviaSmsAl, ref checkBoxCont4InviaMailAl, ref checkBoxCont4EseguiComandoAl,
												ref tempReg);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					else //ALLARMI CON NUOVA VERSIONE DI FLAG
					{
						registri.getReg_LenFromLabel("flag_Cont4Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeNEW(ref comboBoxCont4EnableAl, ref checkBoxCont4InviaSmsAl, ref checkBoxCont4InviaMailAl, ref checkBoxCont4EseguiComandoAl,
												ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("operatore_1_Cont4Al", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}


						setOperatoreEvento(ref comboBoxCont4EnableAl, ref checkBoxCont4InviaSmsAl, ref checkBoxCont4InviaMailAl, ref checkBoxCont4EseguiComandoAl,
										   ref comboBoxCont4ComandoAl, ref comboBoxCont4Comando2Al, ref comboBoxCont4Comando3Al, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}

					//riarmo 3386-3402  - da 9132-9135
					registri.getReg_LenFromLabel("riarmo_Cont4Al", ref regAdresse, ref regLen);
					tempReg = (int)numericUpDownCont4InibAl.Value;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//messaggi di testo
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					regAdresse += (Convert.ToInt32(MSG_Cont4) * regLen);
					EasyUtil.stringaToRegistro(textBoxCont4TestoAl.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//gruppo inviato...
					registri.getReg_LenFromLabel("group_Cont4Al", ref regAdresse, ref regLen);
					EasyUtil.Uint32ToRegistro(conf.Cont4, ref reg, 0);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					registri.getReg_LenFromLabel("soglia_Cont4Al", ref regAdresse, ref regLen);
					EasyUtil.int32ToRegistro((int)numericUpDownCont4Soglia.Value, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
					#endregion
				}
			#endregion
				// Milestone and time stamp after totalizers and counters, reached even when both
				// groups were skipped.
				bar.Value = 40;
				ts = stopWatch.Elapsed;
				txtTime.Text += Environment.NewLine + ts.ToString();
			#region INGRESSI ANALOGICI

				//maschera ingressi da reg modbus 9090 a 9149
				if ((myApp.codice & 23) > 0)
				{
					#region INGRESSO ANALOGICO 3295


					//9160-9183
					registri.getReg_LenFromLabel("AI1_flags", ref regAdresse, ref regLen);
					// Analog inputs need myApp.codice sharing a bit with 23. The AI1 flags word is
					// built from scratch, not read from the device: bit 0 from the type combo, bit
					// 1 for moving average, bit 15 for scaling, and the decimal count in the high
					// byte.
					if (ComboBoxInAn1Tipo.SelectedIndex == 1)
					{
						tempReg = 0x01;
					}
					else
					{
						tempReg = 0x00;
					}
					if (checkBoxInAn1MediaMobile.Checked)
					{
						tempReg += 0x02;
					}
					else
					{
						tempReg = tempReg & 0xFFFD;
					}

					if (comboBoxAbilitaScalaturaAnIn1.SelectedIndex == 1)
					{
						tempReg += 0x8000;
					}
					else
					{
						tempReg = tempReg & 0xEFFF;
					}

					// The decimal count is multiplied by 256, which puts it in the high byte. Type
					// index 1, moving average, scaling on and 2 decimals give 1 + 2 + 0x8000 +
					// 0x200 = 0x8203.
					tempReg = tempReg + ((int)NumericUpDownInAn1FondoScalaTecnico1Decimali.Value * 256);
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					registri.getReg_LenFromLabel("anin1delay", ref regAdresse, ref regLen);
					// The alarm delay is multiplied by 10 before the cast, so 2.5 is sent as 25.
					tempReg = (int)(numericUpDownAnIn1DelayAlarm.Value * 10);
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					registri.getReg_LenFromLabel("anin1startscala", ref regAdresse, ref regLen);
					EasyUtil.redim(ref reg, 4);
					// The two raw scale points are multiplied by 1000, so 4 becomes 4000. The
					// engineering values are multiplied by 10 to the power of the decimal count,
					// so with 2 decimals 12.34 becomes 1234. Both engineering values use the
					// decimal count from the first decimal control. The casts cut toward zero.
					reg[0] = (int)(NumericUpDownInAn1FondoScala1.Value * 1000);
					reg[1] = (short)(NumericUpDownInAn1FondoScalaTecnico1.Value * (decimal)EasyUtil.power(10, NumericUpDownInAn1FondoScalaTecnico1Decimali.Value));
					reg[2] = (int)(NumericUpDownInAn1FondoScala2.Value * 1000);
					reg[3] = (short)(NumericUpDownInAn1FondoScalaTecnico2.Value * (decimal)EasyUtil.power(10, NumericUpDownInAn1FondoScalaTecnico1Decimali.Value));

					risp = mRtu.Write_Multiple_Register(regAdresse, 4, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					registri.getReg_LenFromLabel("anin1soglie", ref regAdresse, ref regLen);
					EasyUtil.redim(ref reg, 6);
					// Thresholds and hysteresis use the same decimal scale. The short cast
					// followed by the 0xFFFF mask turns negative numbers into 16-bit two's
					// complement: -5.0 with 1 decimal is -50 and is sent as 0xFFCE, which is
					// 65486.
					reg[0] = (short)(NumericUpDownInAn1SogliaAlMax.Value * (decimal)EasyUtil.power(10, NumericUpDownInAn1FondoScalaTecnico1Decimali.Value));
					reg[1] = (short)(NumericUpDownInAn1SogliaAlMin.Value * (decimal)EasyUtil.power(10, NumericUpDownInAn1FondoScalaTecnico1Decimali.Value));
					reg[2] = (short)(NumericUpDownInAn1IsteresiAlMax.Value * (decimal)EasyUtil.power(10, NumericUpDownInAn1FondoScalaTecnico1Decimali.Value));
					reg[3] = (short)(NumericUpDownInAn1SogliaAlHigh.Value * (decimal)EasyUtil.power(10, NumericUpDownInAn1FondoScalaTecnico1Decimali.Value));
					reg[4] = (short)(NumericUpDownInAn1SogliaAlLow.Value * (decimal)EasyUtil.power(10, NumericUpDownInAn1FondoScalaTecnico1Decimali.Value));
					reg[5] = (short)(NumericUpDownInAn1IsteresiAlHigh.Value * (decimal)EasyUtil.power(10, NumericUpDownInAn1FondoScalaTecnico1Decimali.Value));
					for (i = 0; i < reg.Length; i++)
					{
						reg[i] = reg[i] & 0xFFFF;
					}
					risp = mRtu.Write_Multiple_Register(regAdresse, 6, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					// Each analog input has four alarms, High, Low, Max and Min. Each one uses the
					// same flag, operator, rearm, text and group steps as the other alarms, and
					// its return option is a checkbox.
					if (isZgprs) //ALLARMI CON LA VERSIONE VECCHIA DI FLAG
					{
						registri.getReg_LenFromLabel("flag_AnIn1AlHigh", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeOLD(ref ComboBoxInAn1EnableAlHigh, ref CheckBoxInAn1InvioSmsAlHigh, ref CheckBoxInAn1InvioMailAlHigh,
												ref CheckBoxComandoInAn1AlHigh, ref tempReg);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					else //ALLARMI CON NUOVA VERSIONE DI FLAG
					{
						// The new format for the High alarm writes the flag pair, then edits the
						// first operator block read from the device.
						registri.getReg_LenFromLabel("flag_AnIn1AlHigh", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeNEW(ref ComboBoxInAn1EnableAlHigh, ref CheckBoxInAn1InvioSmsAlHigh, ref CheckBoxInAn1InvioMailAlHigh,
												ref CheckBoxComandoInAn1AlHigh, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						// An empty read of the operator block stops the run, like an empty write
						// reply.
						registri.getReg_LenFromLabel("operatore_1_AnIn1AlHigh", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}


						setOperatoreEvento(ref ComboBoxInAn1EnableAlHigh, ref CheckBoxInAn1InvioSmsAlHigh, ref CheckBoxInAn1InvioMailAlHigh,
										   ref CheckBoxComandoInAn1AlHigh,
										   ref ComboBoxInAn1ComandoAlHigh, ref ComboBoxInAn1Comando2AlHigh, ref ComboBoxInAn1Comando3AlHigh, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}


					//riarmo 3352-3368
					registri.getReg_LenFromLabel("riarmo_AnIn1AlHigh", ref regAdresse, ref regLen);
					// Rearm for the High alarm, cut to int and written as one register.
					tempReg = (int)NumericUpDownInAn1RiarmoAlHigh.Value;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//messaggi di testo
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					// Alarm text at MSG_AnIn1High in the message table, at the same slot size as
					// every other text.
					regAdresse += (Convert.ToInt32(MSG_AnIn1High) * regLen);
					EasyUtil.stringaToRegistro(TextBoxInAn1TestoAlHigh.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//gruppo inviato...
					registri.getReg_LenFromLabel("group_AnIn1AlHigh", ref regAdresse, ref regLen);
					// Group mask conf.AnIn1High, sent as a 32-bit pair.
					EasyUtil.Uint32ToRegistro(conf.AnIn1High, ref reg, 0);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					// For analog alarms the return option is a checkbox, and the second operator
					// block is edited by setAnalogRientro rather than setInversoOperatoreEvento.
					// It receives the return slot index MSG + 1.
					if (checkBoxRientroInAn1High.Checked)
					{
						//setto il secondo registro dei due si rientro allarme.
						registri.getReg_LenFromLabel("operatore_2_AnIn1High", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
						//bisogna leggere il registro prima di scriverlo perché impostato a "1000";
						setAnalogRientro(ref checkBoxRientroInAn1High, ref CheckBoxInAn1InvioSmsAlHigh,
										 ref CheckBoxInAn1InvioMailAlHigh, (Convert.ToInt32(MSG_AnIn1High) + 1), ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					// The return text slot, MSG + 1, is written after the optional operator edit
					// and whether or not the checkbox is ticked.
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					regAdresse += ((Convert.ToInt32(MSG_AnIn1High) + 1) * regLen);
					EasyUtil.stringaToRegistro(textBoxRientroInAn1High.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}


					// The Low alarm repeats the High alarm steps with the Low controls and
					// MSG_AnIn1Low.
					if (isZgprs) //ALLARMI CON LA VERSIONE VECCHIA DI FLAG
					{
						registri.getReg_LenFromLabel("flag_AnIn1AlLow", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeOLD(ref ComboBoxInAn1EnableAlLow, ref CheckBoxInAn1InvioSmsAlLow, ref CheckBoxInAn1InvioMailAlLow,
												ref CheckBoxComandoInAn1AlLow, ref tempReg);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					else //ALLARMI CON NUOVA VERSIONE DI FLAG
					{
						registri.getReg_LenFromLabel("flag_AnIn1AlLow", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeNEW(ref ComboBoxInAn1EnableAlLow, ref CheckBoxInAn1InvioSmsAlLow, ref CheckBoxInAn1InvioMailAlLow,
												ref CheckBoxComandoInAn1AlLow, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("operatore_1_AnIn1AlLow", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						setOperatoreEvento(ref ComboBoxInAn1EnableAlLow, ref CheckBoxInAn1InvioSmsAlLow, ref CheckBoxInAn1InvioMailAlLow,
										   ref CheckBoxComandoInAn1AlLow,
										   ref ComboBoxInAn1ComandoAlLow, ref ComboBoxInAn1Comando2AlLow, ref ComboBoxInAn1Comando3AlLow, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					//riarmo 3352-3368
					registri.getReg_LenFromLabel("riarmo_AnIn1AlLow", ref regAdresse, ref regLen);
					tempReg = (int)NumericUpDownInAn1RiarmoAlLow.Value;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//messaggi di testo
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					regAdresse += (Convert.ToInt32(MSG_AnIn1Low) * regLen);
					EasyUtil.stringaToRegistro(TextBoxInAn1TestoAlLow.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//gruppo inviato...
					registri.getReg_LenFromLabel("group_AnIn1AlLow", ref regAdresse, ref regLen);
					EasyUtil.Uint32ToRegistro(conf.AnIn1Low, ref reg, 0);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					// Low alarm return: the second operator block is read only when the checkbox
					// is ticked. Otherwise it is not touched.
					if (checkBoxRientroInAn1Low.Checked)
					{
						//setto il secondo registro dei due si rientro allarme.
						registri.getReg_LenFromLabel("operatore_2_AnIn1Low", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
						//bisogna leggere il registro prima di scriverlo perché impostato a "1000";
						setAnalogRientro(ref checkBoxRientroInAn1Low, ref CheckBoxInAn1InvioSmsAlLow,
										 ref CheckBoxInAn1InvioMailAlLow,
										 (Convert.ToInt32(MSG_AnIn1Low) + 1), ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					regAdresse += ((Convert.ToInt32(MSG_AnIn1Low) + 1) * regLen);
					EasyUtil.stringaToRegistro(textBoxRientroInAn1Low.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					// The Max alarm follows, with its own threshold already sent in the
					// anin1soglie block above.
					if (isZgprs) //ALLARMI CON LA VERSIONE VECCHIA DI FLAG
					{
						registri.getReg_LenFromLabel("flag_AnIn1AlMax", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeOLD(ref ComboBoxInAn1EnableAlMax, ref CheckBoxInAn1InvioSmsAlMax, ref CheckBoxInAn1InvioMailAlMax,
												ref CheckBoxComandoInAn1AlMax, ref tempReg);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					else //ALLARMI CON NUOVA VERSIONE DI FLAG
					{
						registri.getReg_LenFromLabel("flag_AnIn1AlMax", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeNEW(ref ComboBoxInAn1EnableAlMax, ref CheckBoxInAn1InvioSmsAlMax, ref CheckBoxInAn1InvioMailAlMax,
												ref CheckBoxComandoInAn1AlMax, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("operatore_1_AnIn1AlMax", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}


						setOperatoreEvento(ref ComboBoxInAn1EnableAlMax, ref CheckBoxInAn1InvioSmsAlMax, ref CheckBoxInAn1InvioMailAlMax,
										   ref CheckBoxComandoInAn1AlMax,
										   ref ComboBoxInAn1ComandoAlMax, ref ComboBoxInAn1Comando2AlMax, ref ComboBoxInAn1Comando3AlMax, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}

					//riarmo 3352-3368
					registri.getReg_LenFromLabel("riarmo_AnIn1AlMax", ref regAdresse, ref regLen);
					tempReg = (int)NumericUpDownInAn1RiarmoAlMax.Value;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//messaggi di testo
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					regAdresse += (Convert.ToInt32(MSG_AnIn1Max) * regLen);
					EasyUtil.stringaToRegistro(TextBoxInAn1TestoAlMax.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//gruppo inviato...
					registri.getReg_LenFromLabel("group_AnIn1AlMax", ref regAdresse, ref regLen);
					EasyUtil.Uint32ToRegistro(conf.AnIn1Max, ref reg, 0);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					// Max alarm return edit, guarded by its own checkbox.
					if (checkBoxRientroInAn1Max.Checked)
					{
						//setto il secondo registro dei due si rientro allarme.
						registri.getReg_LenFromLabel("operatore_2_AnIn1Max", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
						//bisogna leggere il registro prima di scriverlo perché impostato a "1000";
						setAnalogRientro(ref checkBoxRientroInAn1Max, ref CheckBoxInAn1InvioSmsAlMax,
										 ref CheckBoxInAn1InvioMailAlMax,
										 (Convert.ToInt32(MSG_AnIn1Max) + 1), ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					regAdresse += ((Convert.ToInt32(MSG_AnIn1Max) + 1) * regLen);
					EasyUtil.stringaToRegistro(textBoxRientroInAn1Max.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}


					// The Min alarm is the last of the four for input 1. Its return text write
					// ends the AI1 block.
					if (isZgprs) //ALLARMI CON LA VERSIONE VECCHIA DI FLAG
					{
						registri.getReg_LenFromLabel("flag_AnIn1AlMin", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeOLD(ref ComboBoxInAn1EnableAlMin, ref CheckBoxInAn1InvioSmsAlMin, ref CheckBoxInAn1InvioMailAlMin,
												ref CheckBoxComandoInAn1AlMin, ref tempReg);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					else //ALLARMI CON NUOVA VERSIONE DI FLAG
					{
						registri.getReg_LenFromLabel("flag_AnIn1AlMin", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeNEW(ref ComboBoxInAn1EnableAlMin, ref CheckBoxInAn1InvioSmsAlMin, ref CheckBoxInAn1InvioMailAlMin,
												ref CheckBoxComandoInAn1AlMin, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("operatore_1_AnIn1AlMin", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						setOperatoreEvento(ref ComboBoxInAn1EnableAlMin, ref CheckBoxInAn1InvioSmsAlMin, ref CheckBoxInAn1InvioMailAlMin,
										   ref CheckBoxComandoInAn1AlMin,
										   ref ComboBoxInAn1ComandoAlMin, ref ComboBoxInAn1Comando2AlMin, ref ComboBoxInAn1Comando3AlMin, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}

					//riarmo 3352-3368
					registri.getReg_LenFromLabel("riarmo_AnIn1AlMin", ref regAdresse, ref regLen);
					tempReg = (int)NumericUpDownInAn1RiarmoAlMin.Value;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//messaggi di testo
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					regAdresse += (Convert.ToInt32(MSG_AnIn1Min) * regLen);
					EasyUtil.stringaToRegistro(TextBoxInAn1TestoAlMin.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//gruppo inviato...
					registri.getReg_LenFromLabel("group_AnIn1AlMin", ref regAdresse, ref regLen);
					EasyUtil.Uint32ToRegistro(conf.AnIn1Min, ref reg, 0);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					// Min alarm return edit. Like the others, it reads the block from the device
					// before rewriting it.
					if (checkBoxRientroInAn1Min.Checked)
					{
						//setto il secondo registro dei due si rientro allarme.
						registri.getReg_LenFromLabel("operatore_2_AnIn1Min", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
						//bisogna leggere il registro prima di scriverlo perché impostato a "1000";
						setAnalogRientro(ref checkBoxRientroInAn1Min, ref CheckBoxInAn1InvioSmsAlMin,
										 ref CheckBoxInAn1InvioMailAlMin,
										 (Convert.ToInt32(MSG_AnIn1Min) + 1), ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					regAdresse += ((Convert.ToInt32(MSG_AnIn1Min) + 1) * regLen);
					EasyUtil.stringaToRegistro(textBoxRientroInAn1Min.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
				#endregion
					// An extra time stamp is added between the two analog inputs, and the bar
					// moves to 45 only after it. These are the only checkpoints inside a section.
					ts = stopWatch.Elapsed;
					txtTime.Text += Environment.NewLine + ts.ToString();
				#region INGRESSO ANALOGICO 3296

					bar.Value = 45;

					// For input 2 the order is reversed: the four alarms are sent first, and the
					// AI2 flags, delay, scale and thresholds only afterwards in the STEP 4 block.
					if (isZgprs) //ALLARMI CON LA VERSIONE VECCHIA DI FLAG
					{
						registri.getReg_LenFromLabel("flag_AnIn2AlHigh", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeOLD(ref ComboBoxInAn2EnableAlHigh, ref CheckBoxInAn2InvioSmsAlHigh, ref CheckBoxInAn2InvioMailAlHigh,
												ref CheckBoxComandoInAn2AlHigh, ref tempReg);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					else //ALLARMI CON NUOVA VERSIONE DI FLAG
					{
						registri.getReg_LenFromLabel("flag_AnIn2AlHigh", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeNEW(ref ComboBoxInAn2EnableAlHigh, ref CheckBoxInAn2InvioSmsAlHigh, ref CheckBoxInAn2InvioMailAlHigh,
												ref CheckBoxComandoInAn2AlHigh, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("operatore_1_AnIn2AlHigh", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}


						setOperatoreEvento(ref ComboBoxInAn2EnableAlHigh, ref CheckBoxInAn2InvioSmsAlHigh, ref CheckBoxInAn2InvioMailAlHigh,
										   ref CheckBoxComandoInAn2AlHigh,
										   ref ComboBoxInAn2ComandoAlHigh, ref ComboBoxInAn2Comando2AlHigh, ref ComboBoxInAn2Comando3AlHigh, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}


					//riarmo 3352-3368
					registri.getReg_LenFromLabel("riarmo_AnIn2AlHigh", ref regAdresse, ref regLen);
					tempReg = (int)NumericUpDownInAn2RiarmoAlHigh.Value;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//messaggi di testo
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					regAdresse += (Convert.ToInt32(MSG_AnIn2High) * regLen);
					EasyUtil.stringaToRegistro(TextBoxInAn2TestoAlHigh.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//gruppo inviato...
					registri.getReg_LenFromLabel("group_AnIn2AlHigh", ref regAdresse, ref regLen);
					EasyUtil.Uint32ToRegistro(conf.AnIn2High, ref reg, 0);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//secondo messaggio solo se avvenuto evento
					if (checkBoxRientroInAn2High.Checked)
					{
						//setto il secondo registro dei due si rientro allarme.
						registri.getReg_LenFromLabel("operatore_2_AnIn2High", ref regAdresse, ref regLen);
						// High alarm return for input 2, read from the device and edited by
						// setAnalogRientro with MSG_AnIn2High + 1.
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
						//bisogna leggere il registro prima di scriverlo perché impostato a "1000";
						setAnalogRientro(ref checkBoxRientroInAn2High, ref CheckBoxInAn2InvioSmsAlHigh,
										 ref CheckBoxInAn2InvioMailAlHigh, (Convert.ToInt32(MSG_AnIn2High) + 1),
										 ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					regAdresse += ((Convert.ToInt32(MSG_AnIn2High) + 1) * regLen);
					EasyUtil.stringaToRegistro(textBoxRientroInAn2High.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					// The Low alarm for input 2 uses its own controls, labels and MSG_AnIn2Low.
					if (isZgprs) //ALLARMI CON LA VERSIONE VECCHIA DI FLAG
					{
						registri.getReg_LenFromLabel("flag_AnIn2AlLow", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeOLD(ref ComboBoxInAn2EnableAlLow, ref CheckBoxInAn2InvioSmsAlLow, ref CheckBoxInAn2InvioMailAlLow,
												ref CheckBoxComandoInAn2AlLow, ref tempReg);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					else //ALLARMI CON NUOVA VERSIONE DI FLAG
					{
						registri.getReg_LenFromLabel("flag_AnIn2AlLow", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeNEW(ref ComboBoxInAn2EnableAlLow, ref CheckBoxInAn2InvioSmsAlLow, ref CheckBoxInAn2InvioMailAlLow,
												ref CheckBoxComandoInAn2AlLow, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("operatore_1_AnIn2AlLow", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}


						setOperatoreEvento(ref ComboBoxInAn2EnableAlLow, ref CheckBoxInAn2InvioSmsAlLow, ref CheckBoxInAn2InvioMailAlLow,
										   ref CheckBoxComandoInAn2AlLow,
										   ref ComboBoxInAn2ComandoAlLow, ref ComboBoxInAn2Comando2AlLow, ref ComboBoxInAn2Comando3AlLow, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					//riarmo 3352-3368
					registri.getReg_LenFromLabel("riarmo_AnIn2AlLow", ref regAdresse, ref regLen);
					tempReg = (int)NumericUpDownInAn2RiarmoAlLow.Value;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//messaggi di testo
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					regAdresse += (Convert.ToInt32(MSG_AnIn2Low) * regLen);
					EasyUtil.stringaToRegistro(TextBoxInAn2TestoAlLow.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//gruppo inviato...
					registri.getReg_LenFromLabel("group_AnIn2AlLow", ref regAdresse, ref regLen);
					EasyUtil.Uint32ToRegistro(conf.AnIn2Low, ref reg, 0);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					if (checkBoxRientroInAn2Low.Checked)
					{
						//setto il secondo registro dei due si rientro allarme.
						registri.getReg_LenFromLabel("operatore_2_AnIn2Low", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
						//bisogna leggere il registro prima di scriverlo perché impostato a "1000";
						setAnalogRientro(ref checkBoxRientroInAn2Low, ref CheckBoxInAn2InvioSmsAlLow,
										 ref CheckBoxInAn2InvioMailAlLow, (Convert.ToInt32(MSG_AnIn2Low) + 1),
										 ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					regAdresse += ((Convert.ToInt32(MSG_AnIn2Low) + 1) * regLen);
					EasyUtil.stringaToRegistro(textBoxRientroInAn2Low.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					// The Max alarm for input 2 follows the same steps.
					if (isZgprs) //ALLARMI CON LA VERSIONE VECCHIA DI FLAG
					{
						registri.getReg_LenFromLabel("flag_AnIn2AlMax", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeOLD(ref ComboBoxInAn2EnableAlMax, ref CheckBoxInAn2InvioSmsAlMax, ref CheckBoxInAn2InvioMailAlMax,
												ref CheckBoxComandoInAn2AlMax, ref tempReg);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					else //ALLARMI CON NUOVA VERSIONE DI FLAG
					{
						registri.getReg_LenFromLabel("flag_AnIn2AlMax", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeNEW(ref ComboBoxInAn2EnableAlMax, ref CheckBoxInAn2InvioSmsAlMax, ref CheckBoxInAn2InvioMailAlMax,
												ref CheckBoxComandoInAn2AlMax, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("operatore_1_AnIn2AlMax", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}


						setOperatoreEvento(ref ComboBoxInAn2EnableAlMax, ref CheckBoxInAn2InvioSmsAlMax, ref CheckBoxInAn2InvioMailAlMax,
										   ref CheckBoxComandoInAn2AlMax,
										   ref ComboBoxInAn2ComandoAlMax, ref ComboBoxInAn2Comando2AlMax, ref ComboBoxInAn2Comando3AlMax, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}

					//riarmo 3352-3368
					registri.getReg_LenFromLabel("riarmo_AnIn2AlMax", ref regAdresse, ref regLen);
					tempReg = (int)NumericUpDownInAn2RiarmoAlMax.Value;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//messaggi di testo
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					regAdresse += (Convert.ToInt32(MSG_AnIn2Max) * regLen);
					EasyUtil.stringaToRegistro(TextBoxInAn2TestoAlMax.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//gruppo inviato...
					registri.getReg_LenFromLabel("group_AnIn2AlMax", ref regAdresse, ref regLen);
					EasyUtil.Uint32ToRegistro(conf.AnIn2Max, ref reg, 0);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					if (checkBoxRientroInAn2Max.Checked)
					{
						//setto il secondo registro dei due si rientro allarme.
						registri.getReg_LenFromLabel("operatore_2_AnIn2Max", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
						//bisogna leggere il registro prima di scriverlo perché impostato a "1000";
						setAnalogRientro(ref checkBoxRientroInAn2Max, ref CheckBoxInAn2InvioSmsAlMax,
										 ref CheckBoxInAn2InvioMailAlMax,
										 (Convert.ToInt32(MSG_AnIn2Max) + 1), ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					regAdresse += ((Convert.ToInt32(MSG_AnIn2Max) + 1) * regLen);
					EasyUtil.stringaToRegistro(textBoxRientroInAn2Max.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					// The Min alarm for input 2 is its last alarm before the flags and scale
					// values.
					if (isZgprs) //ALLARMI CON LA VERSIONE VECCHIA DI FLAG
					{
						registri.getReg_LenFromLabel("flag_AnIn2AlMin", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeOLD(ref ComboBoxInAn2EnableAlMin, ref CheckBoxInAn2InvioSmsAlMin, ref CheckBoxInAn2InvioMailAlMin,
												ref CheckBoxComandoInAn2AlMin, ref tempReg);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					else //ALLARMI CON NUOVA VERSIONE DI FLAG
					{
						registri.getReg_LenFromLabel("flag_AnIn2AlMin", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeNEW(ref ComboBoxInAn2EnableAlMin, ref CheckBoxInAn2InvioSmsAlMin, ref CheckBoxInAn2InvioMailAlMin,
												ref CheckBoxComandoInAn2AlMin, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("operatore_1_AnIn2AlMin", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}


						setOperatoreEvento(ref ComboBoxInAn2EnableAlMin, ref CheckBoxInAn2InvioSmsAlMin, ref CheckBoxInAn2InvioMailAlMin,
										   ref CheckBoxComandoInAn2AlMin,
										   ref ComboBoxInAn2ComandoAlMin, ref ComboBoxInAn2Comando2AlMin, ref ComboBoxInAn2Comando3AlMin, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}

					//riarmo 3352-3368
					registri.getReg_LenFromLabel("riarmo_AnIn2AlMin", ref regAdresse, ref regLen);
					tempReg = (int)NumericUpDownInAn2RiarmoAlMin.Value;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//messaggi di testo
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					regAdresse += (Convert.ToInt32(MSG_AnIn2Min) * regLen);
					EasyUtil.stringaToRegistro(TextBoxInAn2TestoAlMin.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//gruppo inviato...
					registri.getReg_LenFromLabel("group_AnIn2AlMin", ref regAdresse, ref regLen);
					EasyUtil.Uint32ToRegistro(conf.AnIn2Min, ref reg, 0);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					if (checkBoxRientroInAn2Min.Checked)
					{
						//setto il secondo registro dei due si rientro allarme.
						registri.getReg_LenFromLabel("operatore_2_AnIn2Min", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
						//bisogna leggere il registro prima di scriverlo perché impostato a "1000";
						setAnalogRientro(ref checkBoxRientroInAn2Min, ref CheckBoxInAn2InvioSmsAlMin,
										 ref CheckBoxInAn2InvioMailAlMin,
										 (Convert.ToInt32(MSG_AnIn2Min) + 1), ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					regAdresse += ((Convert.ToInt32(MSG_AnIn2Min) + 1) * regLen);
					EasyUtil.stringaToRegistro(textBoxRientroInAn2Min.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
				#endregion
				#region STEP 4
					//9160-9183
					registri.getReg_LenFromLabel("AI2_flags", ref regAdresse, ref regLen);
					// The AI2 flags word is built from the same bits as AI1: type in bit 0, moving
					// average in bit 1, scaling in bit 15, decimals in the high byte.
					if (ComboBoxInAn2Tipo.SelectedIndex == 1)
					{
						tempReg = 0x01;
					}
					else
					{
						tempReg = 0x00;
					}
					if (checkBoxInAn2MediaMobile.Checked)
					{
						tempReg += 0x02;
					}
					else
					{
						tempReg = tempReg & 0xFFFD;
					}

					if (comboBoxAbilitaScalaturaAnIn2.SelectedIndex == 1)
					{
						tempReg += 0x8000;
					}
					else
					{
						tempReg = tempReg & 0xEFFF;
					}

					// With 1 decimal the high byte adds 0x100, so type 0, no moving average and
					// scaling off give 0x0100.
					tempReg = tempReg + ((int)NumericUpDownInAn2FondoScalaTecnico1Decimali.Value * 256);
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					registri.getReg_LenFromLabel("anin2delay", ref regAdresse, ref regLen);
					tempReg = (int)(numericUpDownAnIn2DelayAlarm.Value * 10);
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					registri.getReg_LenFromLabel("anin2startscala", ref regAdresse, ref regLen);
					EasyUtil.redim(ref reg, 4);
					// The AI2 scale points are scaled as for AI1: raw points times 1000,
					// engineering values times a power of ten. Both engineering values use the
					// first decimal control of input 2.
					reg[0] = (int)(NumericUpDownInAn2FondoScala1.Value * 1000);
					reg[1] = (short)(NumericUpDownInAn2FondoScalaTecnico1.Value * (decimal)EasyUtil.power(10, NumericUpDownInAn2FondoScalaTecnico1Decimali.Value));
					reg[2] = (int)(NumericUpDownInAn2FondoScala2.Value * 1000);
					reg[3] = (short)(NumericUpDownInAn2FondoScalaTecnico2.Value * (decimal)EasyUtil.power(10, NumericUpDownInAn2FondoScalaTecnico1Decimali.Value));

					risp = mRtu.Write_Multiple_Register(regAdresse, 4, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					registri.getReg_LenFromLabel("anin2soglie", ref regAdresse, ref regLen);
					EasyUtil.redim(ref reg, 6);
					// AI2 thresholds go out as six masked 16-bit values, in the same order as for
					// AI1: max, min, max hysteresis, high, low, high hysteresis.
					reg[0] = (short)(NumericUpDownInAn2SogliaAlMax.Value * (decimal)EasyUtil.power(10, NumericUpDownInAn2FondoScalaTecnico1Decimali.Value));
					reg[1] = (short)(NumericUpDownInAn2SogliaAlMin.Value * (decimal)EasyUtil.power(10, NumericUpDownInAn2FondoScalaTecnico1Decimali.Value));
					reg[2] = (short)(NumericUpDownInAn2IsteresiAlMax.Value * (decimal)EasyUtil.power(10, NumericUpDownInAn2FondoScalaTecnico1Decimali.Value));
					reg[3] = (short)(NumericUpDownInAn2SogliaAlHigh.Value * (decimal)EasyUtil.power(10, NumericUpDownInAn2FondoScalaTecnico1Decimali.Value));
					reg[4] = (short)(NumericUpDownInAn2SogliaAlLow.Value * (decimal)EasyUtil.power(10, NumericUpDownInAn2FondoScalaTecnico1Decimali.Value));
					reg[5] = (short)(NumericUpDownInAn2IsteresiAlHigh.Value * (decimal)EasyUtil.power(10, NumericUpDownInAn2FondoScalaTecnico1Decimali.Value));
					for (i = 0; i < reg.Length; i++)
					{
						reg[i] = reg[i] & 0xFFFF;
					}
					risp = mRtu.Write_Multiple_Register(regAdresse, 6, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
					#endregion
					ts = stopWatch.Elapsed;
					txtTime.Text += Environment.NewLine + ts.ToString();
					// The bar reaches 50 only when the analog block runs. Otherwise it stays at 40
					// until the timer section sets 55.
					bar.Value = 50;
				}

				#endregion
			#region FLAGS DI ABILITAZIONE LOG

				//CARICAMENTO FLAG DI LOG

				//flags
				var lflags = sendModLOGFlags();
				// Log flags are always sent, whatever myApp.codice holds. The 32-bit value from
				// sendModLOGFlags goes out as two registers.
				registri.getReg_LenFromLabel("log_flags", ref regAdresse, ref regLen);
				EasyUtil.Uint32ToRegistro(lflags, ref reg);
				risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
				if (risp.Length == 0)
				{
					sendModbusError(null, sh);
					return false;
				}

				//gruppo
				if ((myApp.codice & 3) > 0)
				{
					// The log group and the per-variable enables need myApp.codice sharing a bit
					// with 3. The group mask comes from conf.LogDest.
					registri.getReg_LenFromLabel("log_group", ref regAdresse, ref regLen);
					EasyUtil.Uint32ToRegistro(conf.LogDest, ref reg, 0);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					// conf.sincronizzaLog is given the log grid before conf.ListaVariabili is
					// walked, so the loop works on whatever that call leaves in the list. Each
					// variable then gets a read-modify-write of one flag register.
					conf.sincronizzaLog(dataGridViewLogVariabili);
					foreach (DataTypes.Variable singola in conf.ListaVariabili)
					{
						// Names that start with either digital resource string share io_din_flags
						// and its bit 15. When both are in the list, the later one decides the
						// bit, because each pass reads the value the previous pass wrote. The
						// temperature variable uses bit 15 of its own label_flags register. Any
						// other variable uses bit 7: 0x80 sets it, 0xFF7F clears it.
						if (singola.nome.StartsWith(Easy_AlriVan.Properties.Resources.digitale1) | singola.nome.StartsWith(Easy_AlriVan.Properties.Resources.digitale2))
						{
							//registro e lunghezza flags
							registri.getReg_LenFromLabel("io_din_flags", ref regAdresse, ref regLen);
							//recupero dal registro il valore attuale
							reg = mRtu.Read_Holding_Registers(regAdresse, 1);

							// The enable bit is the only change. All other bits come from the
							// value just read, so settings written earlier in this run, such as
							// the io_din_flags type index, are kept.
							if (singola.enable)
							{
								tempReg = reg[0] | 0x8000;
							}
							else
							{
								tempReg = reg[0] & 0x7FFF;
							}
						}
						else if (singola.nome.Equals(Easy_AlriVan.Properties.Resources.Temperatura))
						{
							//registro e lunghezza flags
							registri.getReg_LenFromLabel(singola.label + "_flags", ref regAdresse, ref regLen);
							//recupero dal registro il valore attuale
							reg = mRtu.Read_Holding_Registers(regAdresse, 1);

							if (singola.enable)
							{
								tempReg = reg[0] | 0x8000; // attivazione 15 bit gestione temperatura
							}
							else
							{
								tempReg = reg[0] & 0x7FFF;
							}
						}
						else
						{
							//registro e lunghezza flags
							registri.getReg_LenFromLabel(singola.label + "_flags", ref regAdresse, ref regLen);
							//recupero dal registro il valore attuale
							reg = mRtu.Read_Holding_Registers(regAdresse, 1);

							if (singola.enable)
							{
								tempReg = reg[0] | 0x80;
							}
							else
							{
								tempReg = reg[0] & 0xFF7F;
							}
						}
						// One write per variable, to whichever register its branch looked up. A
						// refusal stops the run partway through the list.
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
				}
			#endregion
			#region FLAGS DI ABILITAZIONE TIMER

				// timerLen is the size of each periodic timer block: flags, log level, slots,
				// subslots, then the 32-bit offset, slot time, start and stop as pairs, 12
				// registers in all.
				int timerLen = 12;
				if (isZgprs)
				{
					// With isZgprs only timer 1 is sent, as whatever array sendModTimer1 returns.
					// That array's own length sets the write count.
					registri.getReg_LenFromLabel("timer1_flags", ref regAdresse, ref regLen);
					reg = sendModTimer1();
					risp = mRtu.Write_Multiple_Register(regAdresse, reg.Length, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
				}
				else
				{
					// saveLogTimer is called before conf.timers[0] is read. The flags and slot
					// values written next come from that entry, cast to clsTimerPeriodo.
					saveLogTimer();
					registri.getReg_LenFromLabel("timer1_flags", ref regAdresse, ref regLen);
					DataTypes.clsTimerPeriodo timer0 = (DataTypes.clsTimerPeriodo)conf.timers[0];
					tempReg = timer0.flags;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
					// Timer 1 has a shorter layout than the others: its flags go alone to
					// timer1_flags, then six registers go to timer1_slots with slots, subslots and
					// the offset and slot-time pairs. The buffer is sized to 12 so the same array
					// serves the larger blocks that follow.
					EasyUtil.redim(ref reg, 12);
					registri.getReg_LenFromLabel("timer1_slots", ref regAdresse, ref regLen);
					reg[0] = timer0.slots;
					reg[1] = timer0.subslots;
					// Uint32ToRegistro returns an array of at least two registers. It is called
					// once per half, so each 32-bit value is converted twice. Index 0 and index 1
					// keep the word order that helper uses.
					reg[2] = EasyUtil.Uint32ToRegistro(timer0.offset)[0];
					reg[3] = EasyUtil.Uint32ToRegistro(timer0.offset)[1];
					reg[4] = EasyUtil.Uint32ToRegistro(timer0.slotTime)[0];
					reg[5] = EasyUtil.Uint32ToRegistro(timer0.slotTime)[1];
					risp = mRtu.Write_Multiple_Register(regAdresse, 6, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					#region periodici
					// The mask 65535 matches any of the low 16 bits of myApp.codice, so the extra
					// timers are sent whenever any of those bits is set.
					if ((myApp.codice & 65535) > 0)//se ci sono i timer
					{
						EasyUtil.redim(ref reg, 12);
						int ctimer;
						// Periodic timers use conf.timers indexes 1 to numTimerPeriodici - 1.
						// Labels are numbered index + 1, so index 1 writes timer2_flags. The
						// buffer keeps length 12 for every pass, because the two-register action
						// writes only change its first two elements.
						for (ctimer = 1; ctimer < numTimerPeriodici; ctimer++)
						{
							var atimer = (DataTypes.clsTimerPeriodo)conf.timers[ctimer];
							registri.getReg_LenFromLabel("timer" + (ctimer + 1).ToString() + "_flags", ref regAdresse, ref regLen);
							reg[0] = atimer.flags;
							reg[1] = atimer.runLogLevel;
							reg[2] = atimer.slots;
							reg[3] = atimer.subslots;
							reg[4] = EasyUtil.Uint32ToRegistro(atimer.offset)[0];
							reg[5] = EasyUtil.Uint32ToRegistro(atimer.offset)[1];
							reg[6] = EasyUtil.Uint32ToRegistro(atimer.slotTime)[0];
							reg[7] = EasyUtil.Uint32ToRegistro(atimer.slotTime)[1];
							reg[8] = EasyUtil.Uint32ToRegistro(atimer.start)[0];
							reg[9] = EasyUtil.Uint32ToRegistro(atimer.start)[1];
							reg[10] = EasyUtil.Uint32ToRegistro(atimer.stop)[0];
							reg[11] = EasyUtil.Uint32ToRegistro(atimer.stop)[1];
							// Each periodic block goes out in one request of timerLen registers.
							// The two trigger actions then follow as separate 32-bit pairs at
							// their own labels.
							risp = mRtu.Write_Multiple_Register(regAdresse, timerLen, ref reg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}
							// The action writes overwrite only reg[0] and reg[1]. The rest of the
							// buffer is rebuilt in full on the next pass.
							registri.getReg_LenFromLabel("timer" + (ctimer + 1).ToString() + "_TriggerAction1", ref regAdresse, ref regLen);
							reg[0] = EasyUtil.Uint32ToRegistro(atimer.action1)[0];
							reg[1] = EasyUtil.Uint32ToRegistro(atimer.action1)[1];
							risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}
							registri.getReg_LenFromLabel("timer" + (ctimer + 1).ToString() + "_TriggerAction2", ref regAdresse, ref regLen);
							reg[0] = EasyUtil.Uint32ToRegistro(atimer.action2)[0];
							reg[1] = EasyUtil.Uint32ToRegistro(atimer.action2)[1];
							risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}
						}

						//carico i calendari
						EasyUtil.redim(ref reg, 62);
						// Calendar timers follow the periodic ones in conf.timers, from
						// numTimerPeriodici for numTimerCalendari entries, and are cast to
						// clsTimerCalendario. An entry of another type at those positions throws
						// InvalidCastException, which ends in the catch.
						for (int dtimer = numTimerPeriodici; dtimer < (numTimerPeriodici + numTimerCalendari); dtimer++)
						{
							var btimer = (DataTypes.clsTimerCalendario)conf.timers[dtimer];
							registri.getReg_LenFromLabel("timer" + (dtimer + 1).ToString() + "_flags", ref regAdresse, ref regLen);
							reg[0] = btimer.flags;
							reg[1] = btimer.runLogLevel;
							// The 62-register calendar block holds flags and log level, then seven
							// day blocks of 8 registers starting with Sunday at offset 2 (Monday
							// 10, up to Saturday 50), then start and stop pairs at 58 to 61.
							// timerActionToReg fills one day block from the offset it is given.
							timerActionToReg(ref reg, btimer.dom_act, 2);
							timerActionToReg(ref reg, btimer.lun_act, 10);
							timerActionToReg(ref reg, btimer.mar_act, 18);
							timerActionToReg(ref reg, btimer.mer_act, 26);
							timerActionToReg(ref reg, btimer.gio_act, 34);
							timerActionToReg(ref reg, btimer.ven_act, 42);
							timerActionToReg(ref reg, btimer.sab_act, 50);
							// Start and stop come last in the block. They are converted the same
							// way as the periodic timers' pairs.
							reg[58] = EasyUtil.Uint32ToRegistro(btimer.start)[0];
							reg[59] = EasyUtil.Uint32ToRegistro(btimer.start)[1];
							reg[60] = EasyUtil.Uint32ToRegistro(btimer.stop)[0];
							reg[61] = EasyUtil.Uint32ToRegistro(btimer.stop)[1];
							risp = mRtu.Write_Multiple_Register(regAdresse, 62, ref reg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}

							// As for periodic timers, the calendar's two actions are written after
							// the block, each as its own 32-bit pair.
							registri.getReg_LenFromLabel("timer" + (dtimer + 1).ToString() + "_CalendarAction1", ref regAdresse, ref regLen);
							reg[0] = EasyUtil.Uint32ToRegistro(btimer.action1)[0];
							reg[1] = EasyUtil.Uint32ToRegistro(btimer.action1)[1];
							risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}
							registri.getReg_LenFromLabel("timer" + (dtimer + 1).ToString() + "_CalendarAction2", ref regAdresse, ref regLen);
							reg[0] = EasyUtil.Uint32ToRegistro(btimer.action2)[0];
							reg[1] = EasyUtil.Uint32ToRegistro(btimer.action2)[1];
							risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}
						}
					}
					#endregion
				}
			#endregion
				// Milestone and time stamp after the log and timer sections.
				bar.Value = 55;
				ts = stopWatch.Elapsed;
				txtTime.Text += Environment.NewLine + ts.ToString();
			#region GSM - BLACK OUT

				//blackout - sms credito residuo -registri 3218-3236
				if (isZgprs)
				{
					// With isZgprs the blackout uses the old single-register flag format. Enabling
					// the return adds bit 14 (0x4000) to the value left by
					// setFlagEventoAllarmeOLD.
					registri.getReg_LenFromLabel("flag_Blackout", ref regAdresse, ref regLen);
					//setto i flag di abilitazione
					setFlagEventoAllarmeOLD(ref comboBoxBlackoutEnableAl, ref checkBoxBlackoutInviaSmsAl,
											ref checkBoxBlackoutInviaMailAl,
											ref checkBoxBlackoutEseguiComandoAl, ref tempReg);
					//controllo se abilitato il rientro blackout
					if (comboBoxRientroBlackoutEnableAl.SelectedIndex == 1)
					{
						tempReg = tempReg + 0x4000;
					}
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}


					//ora per il rientro blackout devo modificare vecchi flag

					registri.getReg_LenFromLabel("condizione_Blackout", ref regAdresse, ref regLen);
					// The condition register is read and changed. With return enabled, bits 13 to
					// 15 are set (0xE000). Otherwise the 0x9FFF mask clears bits 13 and 14 and
					// keeps bit 15 as read.
					reg = mRtu.Read_Holding_Registers(regAdresse, 1);
					//controllo se abilitato il rientro blackout
					if (comboBoxRientroBlackoutEnableAl.SelectedIndex == 1)
					{
						tempReg = reg[0] | 0xE000;
					}
					else
					{
						tempReg = reg[0] & 0x9FFF;
					}
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
				}
				else
				{
					// Without isZgprs the blackout uses the new two-register flag pair.
					registri.getReg_LenFromLabel("flag_Blackout", ref regAdresse, ref regLen);
					//setto i flag di abilitazione
					setFlagEventoAllarmeNEW(ref comboBoxBlackoutEnableAl, ref checkBoxBlackoutInviaSmsAl,
											ref checkBoxBlackoutInviaMailAl,
											ref checkBoxBlackoutEseguiComandoAl, ref reg);
					//controllo se abilitato il rientro blackout
					if (comboBoxRientroBlackoutEnableAl.SelectedIndex == 1)
					{
						// In the new format, return is bit 1 of the first flag register, added in
						// the same way as the joint flag of the digital inputs.
						reg[0] = reg[0] + 0x02;
					}
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					if (comboBoxRientroBlackoutEnableAl.SelectedIndex == 1)
					{
						// With return enabled, the second blackout operator block is read, but
						// only its first register is written back, as a single-register write
						// OR-ed with 0xA5. The other registers of that block are not rewritten.
						registri.getReg_LenFromLabel("operatore_2_Blackout", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						tempReg = reg[0] | 0xA5;
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					// The first operator block is always read, edited by setOperatoreEvento from
					// the blackout controls and written back whole.
					registri.getReg_LenFromLabel("operatore_1_Blackout", ref regAdresse, ref regLen);
					reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
					if (reg.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					setOperatoreEvento(ref comboBoxBlackoutEnableAl, ref checkBoxBlackoutInviaSmsAl, ref checkBoxBlackoutInviaMailAl,
									   ref checkBoxBlackoutEseguiComandoAl,
									   ref comboBoxBlackoutComandoAl, ref comboBoxBlackoutComando2Al, ref comboBoxBlackoutComando3Al, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					// The new-format condition register is also read-modify-write, but it uses
					// different bits from the old format.
					registri.getReg_LenFromLabel("condizione_Blackout", ref regAdresse, ref regLen);
					reg = mRtu.Read_Holding_Registers(regAdresse, 1);
					//controllo se abilitato il rientro blackout
					if (comboBoxRientroBlackoutEnableAl.SelectedIndex == 1)
					{
						// OR-ing 0x20, 0x40 and 0x80 sets bits 5 to 7. The disabled branch masks
						// with 0xFF9F, which clears bits 5 and 6 and leaves bit 7 as read.
						tempReg = reg[0] | 0x0020 | 0x0040 | 0x0080;
					}
					else
					{
						tempReg = reg[0] & 0xFF9F;
					}
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
				}
				#region 9270-9271-delay_Blackout
				registri.getReg_LenFromLabel("delay_Blackout", ref regAdresse, ref regLen);
				// The cast applies before the multiplication, so the form value is cut first: 2.7
				// becomes 2 and is sent as 1200. This step runs in both formats.
				tempReg = (int)numericUpDownBlackoutSoglia.Value * 600;
				risp = mRtu.Write_Single_Register(regAdresse, tempReg);
				if (risp.Length == 0)
				{
					sendModbusError(null, sh);
					return false;
				}
				#endregion

				#region 9336-9337-delay_rientro_Blackout - caricato solo in plus
				if (!isZgprs)
				{
					registri.getReg_LenFromLabel("delay_rientro_Blackout", ref regAdresse, ref regLen);
					// The return delay is sent only without isZgprs, and uses the same
					// cut-then-times-600 arithmetic: 1.9 becomes 600.
					tempReg = (int)numericUpDownRientroBlackoutSoglia.Value * 600;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
				}
			#endregion
				//riarmo 3320-3337
				registri.getReg_LenFromLabel("riarmo_Blackout", ref regAdresse, ref regLen);
				// Blackout rearm, sent in both formats.
				tempReg = (int)numericUpDownBlackoutInibAl.Value;
				risp = mRtu.Write_Single_Register(regAdresse, tempReg);
				if (risp.Length == 0)
				{
					sendModbusError(null, sh);
					return false;
				}

				//messaggi di testo
				registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
				// The blackout alarm text takes the slot at MSG_PowDown. The return text goes in
				// the next slot, which is reached by adding regLen once instead of doing a new
				// lookup.
				regAdresse += (Convert.ToInt32(MSG_PowDown) * regLen);
				EasyUtil.stringaToRegistro(textBoxBlackoutTestoAl.Text, regLen, ref reg);
				risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
				if (risp.Length == 0)
				{
					sendModbusError(null, sh);
					return false;
				}

				// The return text is always written, even when return is disabled, like the return
				// texts of the inputs.
				regAdresse += regLen;
				EasyUtil.stringaToRegistro(textBoxRientroBlackoutTestoAl.Text, regLen, ref reg);
				risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
				if (risp.Length == 0)
				{
					sendModbusError(null, sh);
					return false;
				}

				//gruppo inviato...
				registri.getReg_LenFromLabel("group_Blackout", ref regAdresse, ref regLen);
				// Group mask conf.Blackout, sent as two registers.
				EasyUtil.Uint32ToRegistro(conf.Blackout, ref reg, 0);
				risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
				if (risp.Length == 0)
				{
					sendModbusError(null, sh);
					return false;
				}

			#endregion
				// Energy delta alarms need bit 4 of myApp.codice (value 16). Delta n shares
				// DIn_flags with digital input n. That register is read again so the input
				// settings written earlier are the starting value, and setFlagsDigitalDelta edits
				// it using the enable and type combos.
				if ((myApp.codice & 16) > 0)
				{
					#region GSM - DELTA ENERGIA

					//delta 1 - sms credito residuo -registri 3238--3251
					registri.getReg_LenFromLabel("DI1_flags", ref regAdresse, ref regLen);
					// As with the digital inputs, only reg[0] of the read is used, and the result
					// is written back as a single register.
					reg = mRtu.Read_Holding_Registers(regAdresse, 1);
					tempReg = reg[0];
					setFlagsDigitalDelta(comboBoxDelta1EnableAl, comboBoxDelta1TipoAl, ref tempReg);
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//leggo il registro da caricare
					registri.getReg_LenFromLabel("soglia_Delta1Al", ref regAdresse, ref regLen);
					// The delta threshold is cut to int and sent as a signed 32-bit pair.
					EasyUtil.int32ToRegistro((int)numericUpDownDelta1Soglia.Value, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					// Old or new flag format, chosen by isZgprs as everywhere else. Deltas have no
					// return option and no second operator block.
					if (isZgprs) //ALLARMI CON LA VERSIONE VECCHIA DI FLAG
					{
						//leggo il registro da caricare
						registri.getReg_LenFromLabel("flag_Delta1Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeOLD(ref comboBoxDelta1EnableAl, ref checkBoxDelta1InviaSmsAl, ref checkBoxDelta1InviaMailAl,
												ref checkBoxDelta1EseguiComandoAl, ref tempReg);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					else //ALLARMI CON NUOVA VERSIONE DI FLAG
					{
						registri.getReg_LenFromLabel("flag_Delta1Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeNEW(ref comboBoxDelta1EnableAl, ref checkBoxDelta1InviaSmsAl, ref checkBoxDelta1InviaMailAl,
												ref checkBoxDelta1EseguiComandoAl, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("operatore_1_Delta1Al", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						setOperatoreEvento(ref comboBoxDelta1EnableAl, ref checkBoxDelta1InviaSmsAl, ref checkBoxDelta1InviaMailAl,
										   ref checkBoxDelta1EseguiComandoAl,
										   ref comboBoxDelta1ComandoAl, ref comboBoxDelta1Comando2Al, ref comboBoxDelta1Comando3Al, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}

					//riarmo 3283-3299 - da 9221-9224
					registri.getReg_LenFromLabel("riarmo_Delta1Al", ref regAdresse, ref regLen);
					tempReg = (int)numericUpDownDelta1InibAl.Value;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//messaggi di testo
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					// Delta 1's text goes to the MSG_Delta1 slot.
					regAdresse += (Convert.ToInt32(MSG_Delta1) * regLen);
					EasyUtil.stringaToRegistro(textBoxDelta1TestoAl.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//gruppo inviato...
					registri.getReg_LenFromLabel("group_Delta1Al", ref regAdresse, ref regLen);
					EasyUtil.Uint32ToRegistro(conf.Delta1, ref reg, 0);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
					#endregion
					#region GSM - DELTA ENERGIA

					//delta 2 - sms credito residuo -registri 3424-3437
					registri.getReg_LenFromLabel("DI2_flags", ref regAdresse, ref regLen);
					// Delta 2 repeats delta 1 with DI2_flags and its own labels.
					reg = mRtu.Read_Holding_Registers(regAdresse, 1);
					tempReg = reg[0];
					setFlagsDigitalDelta(comboBoxDelta2EnableAl, comboBoxDelta2TipoAl, ref tempReg);
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//leggo il registro da caricare
					registri.getReg_LenFromLabel("soglia_Delta2Al", ref regAdresse, ref regLen);
					EasyUtil.int32ToRegistro((int)numericUpDownDelta2Soglia.Value, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					if (isZgprs) //ALLARMI CON LA VERSIONE VECCHIA DI FLAG
					{
						//leggo il registro da caricare
						registri.getReg_LenFromLabel("flag_Delta2Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeOLD(ref comboBoxDelta2EnableAl, ref checkBoxDelta2InviaSmsAl, ref checkBoxDelta2InviaMailAl,
												ref checkBoxDelta2EseguiComandoAl, ref tempReg);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					else //ALLARMI CON NUOVA VERSIONE DI FLAG
					{
						registri.getReg_LenFromLabel("flag_Delta2Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeNEW(ref comboBoxDelta2EnableAl, ref checkBoxDelta2InviaSmsAl, ref checkBoxDelta2InviaMailAl,
												ref checkBoxDelta2EseguiComandoAl, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("operatore_1_Delta2Al", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						setOperatoreEvento(ref comboBoxDelta2EnableAl, ref checkBoxDelta2InviaSmsAl, ref checkBoxDelta2InviaMailAl,
										   ref checkBoxDelta2EseguiComandoAl,
										   ref comboBoxDelta2ComandoAl, ref comboBoxDelta2Comando2Al, ref comboBoxDelta2Comando3Al, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}

					//riarmo 3283-3299 - da 9226-9229
					registri.getReg_LenFromLabel("riarmo_Delta2Al", ref regAdresse, ref regLen);
					tempReg = (int)numericUpDownDelta2InibAl.Value;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//messaggi di testo
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					regAdresse += (Convert.ToInt32(MSG_Delta2) * regLen);
					EasyUtil.stringaToRegistro(textBoxDelta2TestoAl.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//gruppo inviato...
					registri.getReg_LenFromLabel("group_Delta2Al", ref regAdresse, ref regLen);
					EasyUtil.Uint32ToRegistro(conf.Delta2, ref reg, 0);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
					#endregion
					#region GSM - DELTA ENERGIA


					//delta 3 - sms credito residuo -registri 3450-3463
					registri.getReg_LenFromLabel("DI3_flags", ref regAdresse, ref regLen);
					// Delta 3 uses DI3_flags, so it works on whatever input 3 and earlier steps
					// left in that register.
					reg = mRtu.Read_Holding_Registers(regAdresse, 1);
					tempReg = reg[0];
					setFlagsDigitalDelta(comboBoxDelta3EnableAl, comboBoxDelta3TipoAl, ref tempReg);
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//leggo il registro da caricare
					registri.getReg_LenFromLabel("soglia_Delta3Al", ref regAdresse, ref regLen);
					EasyUtil.int32ToRegistro((int)numericUpDownDelta3Soglia.Value, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					if (isZgprs) //ALLARMI CON LA VERSIONE VECCHIA DI FLAG
					{
						//leggo il registro da caricare
						registri.getReg_LenFromLabel("flag_Delta3Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeOLD(ref comboBoxDelta3EnableAl, ref checkBoxDelta3InviaSmsAl, ref checkBoxDelta3InviaMailAl,
												ref checkBoxDelta3EseguiComandoAl, ref tempReg);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					else //ALLARMI CON NUOVA VERSIONE DI FLAG
					{
						registri.getReg_LenFromLabel("flag_Delta3Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeNEW(ref comboBoxDelta3EnableAl, ref checkBoxDelta3InviaSmsAl, ref checkBoxDelta3InviaMailAl,
												ref checkBoxDelta3EseguiComandoAl, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("operatore_1_Delta3Al", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						setOperatoreEvento(ref comboBoxDelta3EnableAl, ref checkBoxDelta3InviaSmsAl, ref checkBoxDelta3InviaMailAl,
										   ref checkBoxDelta3EseguiComandoAl,
										   ref comboBoxDelta3ComandoAl, ref comboBoxDelta3Comando2Al, ref comboBoxDelta3Comando3Al, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}

					//riarmo 3283-3299 - da 9231-9234
					registri.getReg_LenFromLabel("riarmo_Delta3Al", ref regAdresse, ref regLen);
					tempReg = (int)numericUpDownDelta3InibAl.Value;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//messaggi di testo
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					regAdresse += (Convert.ToInt32(MSG_Delta3) * regLen);
					EasyUtil.stringaToRegistro(textBoxDelta3TestoAl.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//gruppo inviato...
					registri.getReg_LenFromLabel("group_Delta3Al", ref regAdresse, ref regLen);
					EasyUtil.Uint32ToRegistro(conf.Delta3, ref reg, 0);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
					#endregion
					#region GSM - DELTA ENERGIA

					//delta 4 - sms credito residuo -registri 3476-3489
					registri.getReg_LenFromLabel("DI4_flags", ref regAdresse, ref regLen);
					// Delta 4 uses DI4_flags and is the last write before the bar moves to 60.
					reg = mRtu.Read_Holding_Registers(regAdresse, 1);
					tempReg = reg[0];
					setFlagsDigitalDelta(comboBoxDelta4EnableAl, comboBoxDelta4TipoAl, ref tempReg);
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//leggo il registro da caricare
					registri.getReg_LenFromLabel("soglia_Delta4Al", ref regAdresse, ref regLen);
					EasyUtil.int32ToRegistro((int)numericUpDownDelta4Soglia.Value, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					if (isZgprs) //ALLARMI CON LA VERSIONE VECCHIA DI FLAG
					{
						//leggo il registro da caricare
						registri.getReg_LenFromLabel("flag_Delta4Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeOLD(ref comboBoxDelta4EnableAl, ref checkBoxDelta4InviaSmsAl, ref checkBoxDelta4InviaMailAl,
												ref checkBoxDelta4EseguiComandoAl, ref tempReg);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					else //ALLARMI CON NUOVA VERSIONE DI FLAG
					{
						registri.getReg_LenFromLabel("flag_Delta4Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeNEW(ref comboBoxDelta4EnableAl, ref checkBoxDelta4InviaSmsAl, ref checkBoxDelta4InviaMailAl,
												ref checkBoxDelta4EseguiComandoAl, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("operatore_1_Delta4Al", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						setOperatoreEvento(ref comboBoxDelta4EnableAl, ref checkBoxDelta4InviaSmsAl, ref checkBoxDelta4InviaMailAl,
										   ref checkBoxDelta4EseguiComandoAl,
										   ref comboBoxDelta4ComandoAl, ref comboBoxDelta4Comando2Al, ref comboBoxDelta4Comando3Al, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}

					//riarmo 3283-3299 - da 9236-9239
					registri.getReg_LenFromLabel("riarmo_Delta4Al", ref regAdresse, ref regLen);
					tempReg = (int)numericUpDownDelta4InibAl.Value;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//messaggi di testo
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					regAdresse += (Convert.ToInt32(MSG_Delta4) * regLen);
					EasyUtil.stringaToRegistro(textBoxDelta4TestoAl.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//gruppo inviato...
					registri.getReg_LenFromLabel("group_Delta4Al", ref regAdresse, ref regLen);
					EasyUtil.Uint32ToRegistro(conf.Delta4, ref reg, 0);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
					#endregion

				}
				// Milestone and time stamp after the delta block, reached even when it was
				// skipped.
				bar.Value = 60;
				ts = stopWatch.Elapsed;
				txtTime.Text += Environment.NewLine + ts.ToString();
				// Leak alarms need bit 5 (value 32). They write to the same Delta-labelled
				// registers (threshold, flags, operator, rearm, group) as the energy deltas. When
				// bits 4 and 5 are both set, the leak values are written later and are the ones
				// that remain. Only their text slots, MSG_Leak1 to 4, are separate.
				if ((myApp.codice & 32) > 0)
				{
					#region GSM - LEAK 1


					//delta 1 - sms credito residuo -registri 4440-4453
					registri.getReg_LenFromLabel("DI1_flags", ref regAdresse, ref regLen);
					// Leak n also edits DIn_flags, through setFlagsLeak, starting from the value
					// the delta or input steps left there.
					reg = mRtu.Read_Holding_Registers(regAdresse, 1);
					tempReg = reg[0];
					setFlagsLeak(comboBoxLeak1Enable, ref tempReg);
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//leggo il registro da caricare
					registri.getReg_LenFromLabel("soglia_Delta1Al", ref regAdresse, ref regLen);
					// The leak threshold uses soglia_Delta1Al, the same register as the delta 1
					// threshold.
					EasyUtil.int32ToRegistro((int)numericUpDownLeak1Soglia.Value, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					if (isZgprs)
					{
						//leggo il registro da caricare
						registri.getReg_LenFromLabel("flag_Delta1Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeOLD(ref comboBoxLeak1Enable, ref checkBoxLeak1InviaSms, ref checkBoxLeak1InviaMail,
												ref checkBoxLeak1EseguiComando, ref tempReg);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					else
					{
						registri.getReg_LenFromLabel("flag_Delta1Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeNEW(ref comboBoxLeak1Enable, ref checkBoxLeak1InviaSms, ref checkBoxLeak1InviaMail,
												ref checkBoxLeak1EseguiComando, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("operatore_1_Delta1Al", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						setOperatoreEvento(ref comboBoxLeak1Enable, ref checkBoxLeak1InviaSms, ref checkBoxLeak1InviaMail,
										   ref checkBoxLeak1EseguiComando,
										   ref comboBoxLeak1Comando, ref comboBoxLeak1Comando2, ref comboBoxLeak1Comando3, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}

					//riarmo 3283-3299 - da 9241-9244
					registri.getReg_LenFromLabel("riarmo_Delta1Al", ref regAdresse, ref regLen);
					tempReg = (int)numericUpDownLeak1Inib.Value;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//messaggi di testo
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					// The leak text has its own slot, so this is the one leak setting that does
					// not share a register with a delta.
					regAdresse += (Convert.ToInt32(MSG_Leak1) * regLen);
					EasyUtil.stringaToRegistro(textBoxLeak1Testo.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//gruppo inviato...
					registri.getReg_LenFromLabel("group_Delta1Al", ref regAdresse, ref regLen);
					EasyUtil.Uint32ToRegistro(conf.Leak1, ref reg, 0);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
					#endregion
					#region GSM - LEAK 2

					//delta 2 - sms credito residuo -registri 4456-4469
					registri.getReg_LenFromLabel("DI2_flags", ref regAdresse, ref regLen);
					// Leak 2 repeats leak 1 with DI2_flags and the Delta2 labels.
					reg = mRtu.Read_Holding_Registers(regAdresse, 1);
					tempReg = reg[0];
					setFlagsLeak(comboBoxLeak2Enable, ref tempReg);
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//leggo il registro da caricare
					registri.getReg_LenFromLabel("soglia_Delta2Al", ref regAdresse, ref regLen);
					EasyUtil.int32ToRegistro((int)numericUpDownLeak2Soglia.Value, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					if (isZgprs)
					{
						//leggo il registro da caricare
						registri.getReg_LenFromLabel("flag_Delta2Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeOLD(ref comboBoxLeak2Enable, ref checkBoxLeak2InviaSms, ref checkBoxLeak2InviaMail,
												ref checkBoxLeak2EseguiComando, ref tempReg);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					else
					{
						registri.getReg_LenFromLabel("flag_Delta2Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeNEW(ref comboBoxLeak2Enable, ref checkBoxLeak2InviaSms, ref checkBoxLeak2InviaMail,
												ref checkBoxLeak2EseguiComando, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("operatore_1_Delta2Al", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						setOperatoreEvento(ref comboBoxLeak2Enable, ref checkBoxLeak2InviaSms, ref checkBoxLeak2InviaMail,
										   ref checkBoxLeak2EseguiComando,
										   ref comboBoxLeak2Comando, ref comboBoxLeak2Comando2, ref comboBoxLeak2Comando3, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}

					//riarmo 3283-3299 - da 9247-9250
					registri.getReg_LenFromLabel("riarmo_Delta2Al", ref regAdresse, ref regLen);
					tempReg = (int)numericUpDownLeak2Inib.Value;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//messaggi di testo
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					regAdresse += (Convert.ToInt32(MSG_Leak2) * regLen);
					EasyUtil.stringaToRegistro(textBoxLeak2Testo.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//gruppo inviato...
					registri.getReg_LenFromLabel("group_Delta2Al", ref regAdresse, ref regLen);
					EasyUtil.Uint32ToRegistro(conf.Leak2, ref reg, 0);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
					#endregion
					#region GSM - LEAK 3


					//delta 3 - sms credito residuo -registri 472-484
					registri.getReg_LenFromLabel("DI3_flags", ref regAdresse, ref regLen);
					// Leak 3 uses DI3_flags and the Delta3 labels.
					reg = mRtu.Read_Holding_Registers(regAdresse, 1);
					tempReg = reg[0];
					setFlagsLeak(comboBoxLeak3Enable, ref tempReg);
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//leggo il registro da caricare
					registri.getReg_LenFromLabel("soglia_Delta3Al", ref regAdresse, ref regLen);
					EasyUtil.int32ToRegistro((int)numericUpDownLeak3Soglia.Value, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					if (isZgprs)
					{
						//leggo il registro da caricare
						registri.getReg_LenFromLabel("flag_Delta3Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeOLD(ref comboBoxLeak3Enable, ref checkBoxLeak3InviaSms, ref checkBoxLeak3InviaMail,
												ref checkBoxLeak3EseguiComando, ref tempReg);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					else
					{
						registri.getReg_LenFromLabel("flag_Delta3Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeNEW(ref comboBoxLeak3Enable, ref checkBoxLeak3InviaSms, ref checkBoxLeak3InviaMail,
												ref checkBoxLeak3EseguiComando, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("operatore_1_Delta3Al", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						setOperatoreEvento(ref comboBoxLeak3Enable, ref checkBoxLeak3InviaSms, ref checkBoxLeak3InviaMail,
										   ref checkBoxLeak3EseguiComando,
										   ref comboBoxLeak3Comando, ref comboBoxLeak3Comando2, ref comboBoxLeak3Comando3, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}

					//riarmo 3283-3299 - da 9253-9256
					registri.getReg_LenFromLabel("riarmo_Delta3Al", ref regAdresse, ref regLen);
					tempReg = (int)numericUpDownLeak3Inib.Value;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//messaggi di testo
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					regAdresse += (Convert.ToInt32(MSG_Leak3) * regLen);
					EasyUtil.stringaToRegistro(textBoxLeak3Testo.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//gruppo inviato...
					registri.getReg_LenFromLabel("group_Delta3Al", ref regAdresse, ref regLen);
					EasyUtil.Uint32ToRegistro(conf.Leak3, ref reg, 0);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
					#endregion
					#region GSM - LEAK 4

					//delta 4 - sms credito residuo -registri 4498-4511
					registri.getReg_LenFromLabel("DI4_flags", ref regAdresse, ref regLen);
					// Leak 4 uses DI4_flags and the Delta4 labels, and ends the leak block.
					reg = mRtu.Read_Holding_Registers(regAdresse, 1);
					tempReg = reg[0];
					setFlagsLeak(comboBoxLeak4Enable, ref tempReg);
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//leggo il registro da caricare
					registri.getReg_LenFromLabel("soglia_Delta4Al", ref regAdresse, ref regLen);
					EasyUtil.int32ToRegistro((int)numericUpDownLeak4Soglia.Value, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					if (isZgprs)
					{
						//leggo il registro da caricare
						registri.getReg_LenFromLabel("flag_Delta4Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeOLD(ref comboBoxLeak4Enable, ref checkBoxLeak4InviaSms, ref checkBoxLeak4InviaMail,
												ref checkBoxLeak4EseguiComando, ref tempReg);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}
					else
					{
						registri.getReg_LenFromLabel("flag_Delta4Al", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeNEW(ref comboBoxLeak4Enable, ref checkBoxLeak4InviaSms, ref checkBoxLeak4InviaMail,
												ref checkBoxLeak4EseguiComando, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("operatore_1_Delta4Al", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						setOperatoreEvento(ref comboBoxLeak4Enable, ref checkBoxLeak4InviaSms, ref checkBoxLeak4InviaMail,
										   ref checkBoxLeak4EseguiComando,
										   ref comboBoxLeak4Comando, ref comboBoxLeak4Comando2, ref comboBoxLeak4Comando3, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					}

					//riarmo 3283-3299 - da 9259-9262
					registri.getReg_LenFromLabel("riarmo_Delta4Al", ref regAdresse, ref regLen);
					tempReg = (int)numericUpDownLeak4Inib.Value;
					risp = mRtu.Write_Single_Register(regAdresse, tempReg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//messaggi di testo
					registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
					regAdresse += (Convert.ToInt32(MSG_Leak4) * regLen);
					EasyUtil.stringaToRegistro(textBoxLeak4Testo.Text, regLen, ref reg);
					risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

					//gruppo inviato...
					registri.getReg_LenFromLabel("group_Delta4Al", ref regAdresse, ref regLen);
					EasyUtil.Uint32ToRegistro(conf.Leak4, ref reg, 0);
					risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
					#endregion
				}
				// Hour counter alarms need bit 6 (value 64) and at least one of the four enable
				// combos on index 1. The single | operators evaluate all four tests. Once any one
				// is enabled, all four channels are written, disabled ones included.
				if ((myApp.codice & 64) > 0)
				{
					//controllo se attivo almeno un allarme ore
					if (comboBoxHours1EnableAl.SelectedIndex == 1 | comboBoxHours2EnableAl.SelectedIndex == 1 |
						comboBoxHours3EnableAl.SelectedIndex == 1 | comboBoxHours4EnableAl.SelectedIndex == 1)
					{
					#region ALLARMI TIMEOUT - HOURS 1

						// Hour counter n also edits DIn_flags, through setFlagsContaOre with its
						// logic combo. This is the last of the sections that share those
						// registers.
						registri.getReg_LenFromLabel("DI1_flags", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, 1);
						tempReg = reg[0];
						setFlagsContaOre(comboBoxHours1LogicaAl, ref tempReg);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						// The old format has a condition register edited with the channel's
						// message index, followed by the single flag register. The new format adds
						// a separate flag_condizione register and a two-register condition pair.
						if (isZgprs)
						{
							//leggo il registro da caricare
							registri.getReg_LenFromLabel("condizione_Hours1", ref regAdresse, ref regLen);
							reg = mRtu.Read_Holding_Registers(regAdresse, 1);
							tempReg = reg[0];
							// setConditionContaoreOLD edits the value read from the device, using
							// MSG_Hours1 passed as it is.
							setConditionContaoreOLD(ref tempReg, MSG_Hours1);
							risp = mRtu.Write_Single_Register(regAdresse, tempReg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}

							registri.getReg_LenFromLabel("flag_Hours1", ref regAdresse, ref regLen);
							setFlagEventoAllarmeOLD(ref comboBoxHours1EnableAl, ref checkBoxHours1InviaSmsAl, ref checkBoxHours1InviaMailAl,
													ref checkBoxHours1EseguiComandoAl, ref tempReg);
							risp = mRtu.Write_Single_Register(regAdresse, tempReg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}
						}
						else
						{
							// The new format starts with the flag pair from
							// setFlagEventoAllarmeNEW.
							registri.getReg_LenFromLabel("flag_Hours1", ref regAdresse, ref regLen);
							//setto i flag di abilitazione
							setFlagEventoAllarmeNEW(ref comboBoxHours1EnableAl, ref checkBoxHours1InviaSmsAl, ref checkBoxHours1InviaMailAl,
													ref checkBoxHours1EseguiComandoAl, ref reg);
							risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}

							// In the new format, bit 7 of flag_condizione_HoursN is set when the
							// alarm is enabled. With the alarm disabled, the value read is written
							// back unchanged.
							registri.getReg_LenFromLabel("flag_condizione_Hours1", ref regAdresse, ref regLen);
							reg = mRtu.Read_Holding_Registers(regAdresse, 1);
							tempReg = reg[0];
							if (comboBoxHours1EnableAl.SelectedIndex == 1)
							{
								tempReg = tempReg | 0x80;
							}
							risp = mRtu.Write_Single_Register(regAdresse, tempReg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}

							registri.getReg_LenFromLabel("condizione_Hours1", ref regAdresse, ref regLen);
							// Two condition registers are read and passed to
							// setConditionContaoreNEW with the channel number, 1 to 4. Both are
							// written back in one request.
							reg = mRtu.Read_Holding_Registers(regAdresse, 2);
							setConditionContaoreNEW(ref reg, 1);
							risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}

							// The first operator block is read, edited by setOperatoreEvento and
							// written back, as in the other new-format alarms.
							registri.getReg_LenFromLabel("operatore_1_Hours1", ref regAdresse, ref regLen);
							reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
							if (reg.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}

							setOperatoreEvento(ref comboBoxHours1EnableAl, ref checkBoxHours1InviaSmsAl, ref checkBoxHours1InviaMailAl,
											   ref checkBoxHours1EseguiComandoAl,
											   ref comboBoxHours1ComandoAl, ref comboBoxHours1Comando2Al, ref comboBoxHours1Comando3Al, ref reg);
							risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}
						}
						//riarmo 3283-3299 - da 9310-9313
						registri.getReg_LenFromLabel("riarmo_Hours1", ref regAdresse, ref regLen);
						// Rearm is sent in both formats.
						tempReg = (int)numericUpDownHours1InibAl.Value;
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						//soglia oraria
						registri.getReg_LenFromLabel("timeout_Hours1", ref regAdresse, ref regLen);
						//leggo il registro da caricare
						EasyUtil.int32ToRegistro((int)(numericUpDownHours1Soglia.Value * 3600), ref reg);
						// The threshold is multiplied by 3600 before the cast, so 1.5 becomes
						// 5400, and it is sent as a signed 32-bit pair.
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						//messaggi di testo
						registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
						// Text slot at MSG_Hours1.
						regAdresse += (Convert.ToInt32(MSG_Hours1) * regLen);
						EasyUtil.stringaToRegistro(textBoxHours1TestoAl.Text, regLen, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						//gruppo inviato...
						registri.getReg_LenFromLabel("group_Hours1", ref regAdresse, ref regLen);
						EasyUtil.Uint32ToRegistro(conf.Hours1, ref reg, 0);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						//reset totalizzatore
						if (checkBoxResetHours1.Checked)
						{
							// With the reset box ticked, the counter value register is overwritten
							// with a 32-bit zero. Unticked, the device keeps its count.
							registri.getReg_LenFromLabel("valore_Hours1", ref regAdresse, ref regLen);
							EasyUtil.Uint32ToRegistro(0, ref reg, 0);
							risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}
						}
						#endregion
						#region ALLARMI TIMEOUT - HOURS 2

						// Channel 2 repeats channel 1 with DI2_flags, MSG_Hours2 and channel
						// number 2 for the new-format condition.
						registri.getReg_LenFromLabel("DI2_flags", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, 1);
						tempReg = reg[0];
						setFlagsContaOre(comboBoxHours2LogicaAl, ref tempReg);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						if (isZgprs)
						{
							registri.getReg_LenFromLabel("condizione_Hours2", ref regAdresse, ref regLen);
							reg = mRtu.Read_Holding_Registers(regAdresse, 1);
							tempReg = reg[0];
							setConditionContaoreOLD(ref tempReg, MSG_Hours2);
							risp = mRtu.Write_Single_Register(regAdresse, tempReg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}

							registri.getReg_LenFromLabel("flag_Hours2", ref regAdresse, ref regLen);
							//setto i flag di abilitazione
							setFlagEventoAllarmeOLD(ref comboBoxHours2EnableAl, ref checkBoxHours2InviaSmsAl, ref checkBoxHours2InviaMailAl,
													ref checkBoxHours2EseguiComandoAl, ref tempReg);
							risp = mRtu.Write_Single_Register(regAdresse, tempReg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}
						}
						else
						{
							registri.getReg_LenFromLabel("flag_Hours2", ref regAdresse, ref regLen);
							//setto i flag di abilitazione
							setFlagEventoAllarmeNEW(ref comboBoxHours2EnableAl, ref checkBoxHours2InviaSmsAl, ref checkBoxHours2InviaMailAl,
													ref checkBoxHours2EseguiComandoAl, ref reg);
							risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}

							// As for channel 1, only an enabled alarm sets bit 7.
							registri.getReg_LenFromLabel("flag_condizione_Hours2", ref regAdresse, ref regLen);
							reg = mRtu.Read_Holding_Registers(regAdresse, 1);
							tempReg = reg[0];
							if (comboBoxHours2EnableAl.SelectedIndex == 1)
							{
								tempReg = tempReg | 0x80;
							}
							risp = mRtu.Write_Single_Register(regAdresse, tempReg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}

							registri.getReg_LenFromLabel("condizione_Hours2", ref regAdresse, ref regLen);
							reg = mRtu.Read_Holding_Registers(regAdresse, 2);
							setConditionContaoreNEW(ref reg, 2);
							risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}

							registri.getReg_LenFromLabel("operatore_1_Hours2", ref regAdresse, ref regLen);
							reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
							if (reg.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}

							setOperatoreEvento(ref comboBoxHours2EnableAl, ref checkBoxHours2InviaSmsAl, ref checkBoxHours2InviaMailAl,
											   ref checkBoxHours2EseguiComandoAl,
											   ref comboBoxHours2ComandoAl, ref comboBoxHours2Comando2Al, ref comboBoxHours2Comando3Al, ref reg);
							risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}
						}

						//riarmo 3283-3299 - da 9317-9320
						registri.getReg_LenFromLabel("riarmo_Hours2", ref regAdresse, ref regLen);
						tempReg = (int)numericUpDownHours2InibAl.Value;
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						//soglia oraria
						registri.getReg_LenFromLabel("timeout_Hours2", ref regAdresse, ref regLen);
						//leggo il registro da caricare
						EasyUtil.int32ToRegistro((int)(numericUpDownHours2Soglia.Value * 3600), ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						//messaggi di testo
						registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
						regAdresse += (Convert.ToInt32(MSG_Hours2) * regLen);
						EasyUtil.stringaToRegistro(textBoxHours2TestoAl.Text, regLen, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						//gruppo inviato...
						registri.getReg_LenFromLabel("group_Hours2", ref regAdresse, ref regLen);
						EasyUtil.Uint32ToRegistro(conf.Hours2, ref reg, 0);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						//reset totalizzatore
						if (checkBoxResetHours2.Checked)
						{
							registri.getReg_LenFromLabel("valore_Hours2", ref regAdresse, ref regLen);
							EasyUtil.Uint32ToRegistro(0, ref reg, 0);
							risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}
						}
						#endregion
						#region ALLARMI TIMEOUT - HOURS 3

						// Channel 3 uses DI3_flags and channel number 3.
						registri.getReg_LenFromLabel("DI3_flags", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, 1);
						tempReg = reg[0];
						setFlagsContaOre(comboBoxHours3LogicaAl, ref tempReg);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						if (isZgprs)
						{
							registri.getReg_LenFromLabel("condizione_Hours3", ref regAdresse, ref regLen);
							reg = mRtu.Read_Holding_Registers(regAdresse, 1);
							tempReg = reg[0];
							setConditionContaoreOLD(ref tempReg, MSG_Hours3);
							risp = mRtu.Write_Single_Register(regAdresse, tempReg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}

							registri.getReg_LenFromLabel("flag_Hours3", ref regAdresse, ref regLen);
							//setto i flag di abilitazione
							setFlagEventoAllarmeOLD(ref comboBoxHours3EnableAl, ref checkBoxHours3InviaSmsAl, ref checkBoxHours3InviaMailAl,
													ref checkBoxHours3EseguiComandoAl, ref tempReg);
							risp = mRtu.Write_Single_Register(regAdresse, tempReg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}
						}
						else
						{
							registri.getReg_LenFromLabel("flag_Hours3", ref regAdresse, ref regLen);
							//setto i flag di abilitazione
							setFlagEventoAllarmeNEW(ref comboBoxHours3EnableAl, ref checkBoxHours3InviaSmsAl, ref checkBoxHours3InviaMailAl,
													ref checkBoxHours3EseguiComandoAl, ref reg);
							risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}

							registri.getReg_LenFromLabel("flag_condizione_Hours3", ref regAdresse, ref regLen);
							reg = mRtu.Read_Holding_Registers(regAdresse, 1);
							tempReg = reg[0];
							if (comboBoxHours3EnableAl.SelectedIndex == 1)
							{
								tempReg = tempReg | 0x80;
							}
							risp = mRtu.Write_Single_Register(regAdresse, tempReg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}

							registri.getReg_LenFromLabel("condizione_Hours3", ref regAdresse, ref regLen);
							reg = mRtu.Read_Holding_Registers(regAdresse, 2);
							setConditionContaoreNEW(ref reg, 3);
							risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}

							registri.getReg_LenFromLabel("operatore_1_Hours3", ref regAdresse, ref regLen);
							reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
							if (reg.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}

							setOperatoreEvento(ref comboBoxHours3EnableAl, ref checkBoxHours3InviaSmsAl, ref checkBoxHours3InviaMailAl,
											   ref checkBoxHours3EseguiComandoAl,
											   ref comboBoxHours3ComandoAl, ref comboBoxHours3Comando2Al, ref comboBoxHours3Comando3Al, ref reg);
							risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}
						}

						//riarmo 3283-3299 - da 9324-9327
						registri.getReg_LenFromLabel("riarmo_Hours3", ref regAdresse, ref regLen);
						tempReg = (int)numericUpDownHours3InibAl.Value;
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						//soglia oraria
						registri.getReg_LenFromLabel("timeout_Hours3", ref regAdresse, ref regLen);
						//leggo il registro da caricare
						EasyUtil.int32ToRegistro((int)(numericUpDownHours3Soglia.Value * 3600), ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						//messaggi di testo
						registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
						regAdresse += (Convert.ToInt32(MSG_Hours3) * regLen);
						EasyUtil.stringaToRegistro(textBoxHours3TestoAl.Text, regLen, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						//gruppo inviato...
						registri.getReg_LenFromLabel("group_Hours3", ref regAdresse, ref regLen);
						EasyUtil.Uint32ToRegistro(conf.Hours3, ref reg, 0);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						//reset totalizzatore
						if (checkBoxResetHours3.Checked)
						{
							registri.getReg_LenFromLabel("valore_Hours3", ref regAdresse, ref regLen);
							EasyUtil.Uint32ToRegistro(0, ref reg, 0);
							risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}
						}
						#endregion
						#region ALLARMI TIMEOUT - HOURS 4

						// Channel 4 uses DI4_flags and channel number 4, and ends the hour counter
						// block.
						registri.getReg_LenFromLabel("DI4_flags", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, 1);
						tempReg = reg[0];
						setFlagsContaOre(comboBoxHours4LogicaAl, ref tempReg);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						if (isZgprs)
						{
							//leggo il registro da caricare
							registri.getReg_LenFromLabel("condizione_Hours4", ref regAdresse, ref regLen);
							reg = mRtu.Read_Holding_Registers(regAdresse, 1);
							tempReg = reg[0];
							setConditionContaoreOLD(ref tempReg, MSG_Hours4);
							risp = mRtu.Write_Single_Register(regAdresse, tempReg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}

							registri.getReg_LenFromLabel("flag_Hours4", ref regAdresse, ref regLen);
							//setto i flag di abilitazione
							setFlagEventoAllarmeOLD(ref comboBoxHours4EnableAl, ref checkBoxHours4InviaSmsAl, ref checkBoxHours4InviaMailAl,
													ref checkBoxHours4EseguiComandoAl, ref tempReg);
							risp = mRtu.Write_Single_Register(regAdresse, tempReg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}
						}
						else
						{
							registri.getReg_LenFromLabel("flag_Hours4", ref regAdresse, ref regLen);
							//setto i flag di abilitazione
							setFlagEventoAllarmeNEW(ref comboBoxHours4EnableAl, ref checkBoxHours4InviaSmsAl, ref checkBoxHours4InviaMailAl,
													ref checkBoxHours4EseguiComandoAl, ref reg);
							risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}

							registri.getReg_LenFromLabel("flag_condizione_Hours4", ref regAdresse, ref regLen);
							reg = mRtu.Read_Holding_Registers(regAdresse, 1);
							tempReg = reg[0];
							if (comboBoxHours4EnableAl.SelectedIndex == 1)
							{
								tempReg = tempReg | 0x80;
							}
							risp = mRtu.Write_Single_Register(regAdresse, tempReg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}

							registri.getReg_LenFromLabel("condizione_Hours4", ref regAdresse, ref regLen);
							reg = mRtu.Read_Holding_Registers(regAdresse, 2);
							setConditionContaoreNEW(ref reg, 4);
							risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}

							registri.getReg_LenFromLabel("operatore_1_Hours4", ref regAdresse, ref regLen);
							reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
							if (reg.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}

							setOperatoreEvento(ref comboBoxHours4EnableAl, ref checkBoxHours4InviaSmsAl, ref checkBoxHours4InviaMailAl,
											   ref checkBoxHours4EseguiComandoAl,
											   ref comboBoxHours4ComandoAl, ref comboBoxHours4Comando2Al, ref comboBoxHours4Comando3Al, ref reg);
							risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}
						}

						//riarmo 3283-3299 - da 9331-9334
						registri.getReg_LenFromLabel("riarmo_Hours4", ref regAdresse, ref regLen);
						tempReg = (int)numericUpDownHours4InibAl.Value;
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						//soglia oraria
						registri.getReg_LenFromLabel("timeout_Hours4", ref regAdresse, ref regLen);
						//leggo il registro da caricare
						EasyUtil.int32ToRegistro((int)(numericUpDownHours4Soglia.Value * 3600), ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						//messaggi di testo
						registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
						regAdresse += (Convert.ToInt32(MSG_Hours4) * regLen);
						EasyUtil.stringaToRegistro(textBoxHours4TestoAl.Text, regLen, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						//gruppo inviato...
						registri.getReg_LenFromLabel("group_Hours4", ref regAdresse, ref regLen);
						EasyUtil.Uint32ToRegistro(conf.Hours4, ref reg, 0);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						//reset totalizzatore
						if (checkBoxResetHours4.Checked)
						{
							registri.getReg_LenFromLabel("valore_Hours4", ref regAdresse, ref regLen);
							EasyUtil.Uint32ToRegistro(0, ref reg, 0);
							risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}
						}
						#endregion
					}
				}
				// Boiler settings are sent only when isZgprs is false and bit 11 of myApp.codice
				// (value 2048) is set. Every boiler alarm uses the new flag format only.
				if (!isZgprs)
				{
					// All boiler registers are located by label, like the rest of the map.
					if ((myApp.codice & 2048) > 0)
					{
						#region ALLARMI CALDAIA
						//9477-9500
						registri.getReg_LenFromLabel("ntc_flags", ref regAdresse, ref regLen);
						// The ntc_flags read is checked for an empty result before reg[0] is used.
						reg = mRtu.Read_Holding_Registers(regAdresse, 1);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						tempReg = reg[0];
						// setFlagsCaldaia edits the value read, so bits it does not set are kept.
						setFlagsCaldaia(ref tempReg);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("ntc_delay", ref regAdresse, ref regLen);
						// The boiler alarm filter is scaled by 10, cast to short and masked, so it
						// fits one 16-bit register.
						tempReg = (short)(numericUpDownFiltroAllarmeCaldaia.Value * 10);
						tempReg = tempReg & 0xFFFF;
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("ntc_high", ref regAdresse, ref regLen);
						// The comfort band is sent as two limits, each times 10: comfort plus
						// hysteresis for the high limit, comfort minus hysteresis for the low one.
						// With 20.0 and 0.5 this gives 205 and 195.
						tempReg = (int)((numericUpDownTempComfortCaldaia.Value + numericUpDownIsteresiComfortCaldaia.Value) * 10);
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("ntc_low", ref regAdresse, ref regLen);
						// Only the low limit goes through the short cast and mask, so a negative
						// low such as -3.0 is sent as 0xFFE2.
						tempReg = (short)((numericUpDownTempComfortCaldaia.Value - numericUpDownIsteresiComfortCaldaia.Value) * 10);
						tempReg = tempReg & 0xFFFF;

						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("ntc_high_flags", ref regAdresse, ref regLen);
						// ntc_high_flags is read as two registers, edited by setFlagsComfort and
						// written. That same edited pair is then written to ntc_low_flags without
						// reading it, so the two pairs end up identical.
						reg = mRtu.Read_Holding_Registers(regAdresse, 2);
						setFlagsComfort(ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("ntc_low_flags", ref regAdresse, ref regLen);
						//analogo a alto
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("ntc_high_operator_1", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						// setOperatoreComfort is called with false for the high operator block and
						// true for the low one. Each block is read from the device just before it
						// is edited.
						setOperatoreComfort(ref reg, false);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("ntc_low_operator_1", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						setOperatoreComfort(ref reg, true);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
					#endregion
					#region ALLARMI CALDAIA - ALTISSIMA TEMPERATURA

						// The very high temperature alarm writes its flag pair and then its first
						// operator block, read from the device.
						registri.getReg_LenFromLabel("flag_tempMax", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeNEW(ref comboBoxTMaxEnableCaldaia, ref checkBoxTMaxInviaSmsCaldaia, ref checkBoxTMaxInviaMailCaldaia,
												ref checkBoxTMaxExeCom1Caldaia, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("operatore_1_tempMax", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						// The three boiler command combos feed setOperatoreEvento just as the
						// input alarms do.
						setOperatoreEvento(ref comboBoxTMaxEnableCaldaia, ref checkBoxTMaxInviaSmsCaldaia, ref checkBoxTMaxInviaMailCaldaia,
										   ref checkBoxTMaxExeCom1Caldaia,
										   ref comboBoxTMaxComando1Caldaia, ref comboBoxTMaxComando2Caldaia, ref comboBoxTMaxComando3Caldaia,
										   ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						//9509
						registri.getReg_LenFromLabel("soglia_tempMax", ref regAdresse, ref regLen);
						// The cast applies before the multiplication: 85.7 is cut to 85 and sent
						// as 850. A negative threshold is kept as 16-bit two's complement by the
						// mask.
						tempReg = (short)numericUpDownTMaxSogliaCaldaia.Value * 10;
						tempReg = tempReg & 0xFFFF;
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						//gruppo inviato...
						registri.getReg_LenFromLabel("group_tempMax", ref regAdresse, ref regLen);
						// Group mask conf.TempMax.
						EasyUtil.Uint32ToRegistro(conf.TempMax, ref reg, 0);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						//messaggi di testo
						registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
						// Text slot at MSG_NtcMax.
						regAdresse += (Convert.ToInt32(MSG_NtcMax) * regLen);
						EasyUtil.stringaToRegistro(textBoxTMaxTestoCaldaia.Text, regLen, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}
						#endregion
					#region ALLARMI CALDAIA - BASSISSIMA TEMPERATURA

						// The very low temperature alarm mirrors the very high one, with its own
						// controls and MSG_NtcMin.
						registri.getReg_LenFromLabel("flag_tempMin", ref regAdresse, ref regLen);
						//setto i flag di abilitazione
						setFlagEventoAllarmeNEW(ref comboBoxTMinEnableCaldaia, ref checkBoxTMinInviaSmsCaldaia, ref checkBoxTMinInviaMailCaldaia,
												ref checkBoxTMinExeCom1Caldaia, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("operatore_1_tempMin", ref regAdresse, ref regLen);
						reg = mRtu.Read_Holding_Registers(regAdresse, regLen);
						if (reg.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						setOperatoreEvento(ref comboBoxTMinEnableCaldaia, ref checkBoxTMinInviaSmsCaldaia, ref checkBoxTMinInviaMailCaldaia,
										   ref checkBoxTMinExeCom1Caldaia,
										   ref comboBoxTMinComando1Caldaia, ref comboBoxTMinComando2Caldaia, ref comboBoxTMinComando3Caldaia,
										   ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						//9512
						registri.getReg_LenFromLabel("soglia_tempMin", ref regAdresse, ref regLen);
						// Same cut-then-times-10 arithmetic as the maximum: -5.5 becomes -5, is
						// sent as -50, and the mask gives 0xFFCE.
						tempReg = (short)numericUpDownTMinSogliaCaldaia.Value * 10;
						tempReg = tempReg & 0xFFFF;
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						//gruppo inviato...
						registri.getReg_LenFromLabel("group_tempMin", ref regAdresse, ref regLen);
						EasyUtil.Uint32ToRegistro(conf.TempMin, ref reg, 0);
						risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						//messaggi di testo
						registri.getReg_LenFromLabel("messaggi", ref regAdresse, ref regLen);
						regAdresse += (Convert.ToInt32(MSG_NtcMin) * regLen);
						EasyUtil.stringaToRegistro(textBoxTMinTestoCaldaia.Text, regLen, ref reg);
						risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						//isteresi su max-min
						registri.getReg_LenFromLabel("isteresi_tempMaxMin", ref regAdresse, ref regLen);
						// One hysteresis value serves both extreme alarms. It is cut to int before
						// being multiplied by 10.
						tempReg = (int)numericUpDownTMaxIsteresiCaldaia.Value * 10;
						risp = mRtu.Write_Single_Register(regAdresse, tempReg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						#endregion
					}
				}

				// Milestone after the optional leak, hour counter and boiler blocks. No time stamp
				// is added here.
				bar.Value = 65;

			#region RS845_1 E RS485_2

				// With isZgprs and bit 1 of myApp.codice, both RS485 ports get three registers:
				// the flag word from setRS485Flags, then timeout and delay, each times 10. reg is
				// indexed directly here, so it must already hold at least three elements from an
				// earlier step.
				if (isZgprs)
				{
					if ((myApp.codice & 2) > 0)
					{
						registri.getReg_LenFromLabel("RS485#1_flags", ref regAdresse, ref regLen);
						// reg[0] to reg[2] are overwritten for each port. Whatever the buffer
						// holds beyond the first three elements is not part of the request.
						reg[0] = (setRS485Flags(comboBoxRS485_1_BAUD, comboBoxRS485_1_stopbit, comboBoxRS485_1_parity,
												comboBoxRS485_1_abilitazione));
						reg[1] = (int)(numericUpDownRS485_1_timeout.Value * 10);
						reg[2] = (int)(numericUpDownRS485_1_delay.Value * 10);
						risp = mRtu.Write_Multiple_Register(regAdresse, 3, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						registri.getReg_LenFromLabel("RS485#2_flags", ref regAdresse, ref regLen);
						reg[0] = (setRS485Flags(comboBoxRS485_2_BAUD, comboBoxRS485_2_stopbit, comboBoxRS485_2_parity,
												comboBoxRS485_2_abilitazione));
						reg[1] = (int)(numericUpDownRS485_2_timeout.Value * 10);
						reg[2] = (int)(numericUpDownRS485_2_delay.Value * 10);
						risp = mRtu.Write_Multiple_Register(regAdresse, 3, ref reg);
						if (risp.Length == 0)
						{
							sendModbusError(null, sh);
							return false;
						}

						int modbusNum;

						// Each conf.readModbus entry fills six registers at ModbusMaster_n_flags:
						// flags, request type word, UART and address word, register, a zero, and
						// poll time.
						for (modbusNum = 0; modbusNum < conf.readModbus.Count; modbusNum++)
						{
							//100-109
							EasyUtil.redim(ref reg, 6);
							// The label is built from the entry's index, so entry 0 writes
							// ModbusMaster_0_flags.
							registri.getReg_LenFromLabel("ModbusMaster_" + modbusNum.ToString() + "_flags", ref regAdresse, ref regLen);
							reg[0] = setModbusFlags(conf.readModbus[modbusNum]);
							reg[1] = conf.readModbus[modbusNum].tipoRichiesta;
							// When swap is 1, bit 15 is added to the request type. The data type
							// then goes into the high byte; for example, request 3 with swap and
							// type 3 gives 0x8303.
							if (conf.readModbus[modbusNum].swap == 1)
							{
								reg[1] += 0x8000;
							}
							reg[1] += conf.readModbus[modbusNum].tipoDato << 8;
							reg[2] = conf.readModbus[modbusNum].uart;
							// The slave address goes in the high byte and the UART in the low
							// byte: UART 1 and address 5 give 0x0501.
							reg[2] += conf.readModbus[modbusNum].address << 8;
							reg[3] = conf.readModbus[modbusNum].register;
							// The fifth register is always written as 0.
							reg[4] = 0;
							reg[5] = conf.readModbus[modbusNum].polltime;
							risp = mRtu.Write_Multiple_Register(regAdresse, 6, ref reg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}

							//110-119
							registri.getReg_LenFromLabel("labels", ref regAdresse, ref regLen);
							// Tags are stored in the labels table from slot 24 on. Entry 2 with a
							// 10-register slot starts 260 registers past the base.
							regAdresse += ((24 + modbusNum) * regLen);
							EasyUtil.stringaToRegistro(conf.readModbus[modbusNum].tag, regLen, ref reg);
							risp = mRtu.Write_Multiple_Register(regAdresse, regLen, ref reg);
							if (risp.Length == 0)
							{
								sendModbusError(null, sh);
								return false;
							}
						}

						//solo se ce ne sono meno di 20
						if (conf.readModbus.Count < 20)
						{
							int senzaNome;
							// Entries from conf.readModbus.Count up to 19 get a zero flags
							// register. Their other fields and their tags are not written.
							for (senzaNome = conf.readModbus.Count; senzaNome < 20; senzaNome++)
							{
								registri.getReg_LenFromLabel("ModbusMaster_" + senzaNome.ToString() + "_flags", ref regAdresse, ref regLen);
								tempReg = 0;
								risp = mRtu.Write_Single_Register(regAdresse, tempReg);
								if (risp.Length == 0)
								{
									sendModbusError(null, sh);
									return false;
								}
							}
						}
					}
				}

				// Without isZgprs, the 32-register fast command table comes from
				// sendComandiVeloci, using the same nowTime choice as the ring action.
				if (!isZgprs)
				{
					//comandi veloci 0-31
					registri.getReg_LenFromLabel("comandi_fast", ref regAdresse, ref regLen);
					reg = sendComandiVeloci(nowTime);
					risp = mRtu.Write_Multiple_Register(regAdresse, 32, ref reg);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}
				}
			#endregion
			#region RTC

				// The RTC flag value is always sent, as a signed 32-bit pair.
				tempReg = sendModRTCFlags();
				registri.getReg_LenFromLabel("rtc_flags", ref regAdresse, ref regLen);
				EasyUtil.int32ToRegistro(tempReg, ref reg);
				risp = mRtu.Write_Multiple_Register(regAdresse, 2, ref reg);
				if (risp.Length == 0)
				{
					sendModbusError(null, sh);
					return false;
				}
			#endregion
				// Milestone and time stamp after all configuration writes.
				bar.Value = 75;
				ts = stopWatch.Elapsed;
				txtTime.Text += Environment.NewLine + ts.ToString();
			#region GOTO SETUP

				//attivazione setup dispositivo secondo mappa modbus
				risp = mRtu.Write_Single_Register(9000, 5);
				// The value 5 in register 9000 comes after all configuration data. If it is
				// refused, the run returns before the log reset and the final code 1.
				if (risp.Length == 0)
				{
					sendModbusError(null, sh);
					return false;
				}

			// Unless the skip box is ticked, code 16 is written to register 9000 and attesaInutile
			// moves the bar from 75 to 100 during the wait. With the box ticked both are skipped,
			// so the bar stays at 75 until the end.
			if (!checkSkipResetLog.Checked)
				{
				//Invio contemporaneo dei dati. Richiesta di resetLog, poi attesa di 15s
					risp = mRtu.Write_Single_Register(9000, 16);
					if (risp.Length == 0)
					{
						sendModbusError(null, sh);
						return false;
					}

				// The wait blocks this method, and so the thread running it, for the whole time
				// attesaInutile takes.
				attesaInutile(ref bar, 75, 100, 15);
			}

			#endregion

			#region RESET
			// Code 1 in register 9000 is the last request. Only after it succeeds is the port
			// closed and success reported.
			risp = mRtu.Write_Single_Register(9000, 1);
			if (risp.Length == 0)
			{
				sendModbusError(null, sh);
				return false;
			}
			#endregion

			// The port is closed only on this path. Early returns and the catch leave it as it
			// was, and the next call closes it at its start.
			mCom.Serial_Close();
				bar.Value = 100; //eseguito tutto
				// With sh true the success resource is shown through visualizzaMsg, with this form
				// as owner.
				if (sh)
				{
					EasyUtil.visualizzaMsg(Easy_AlriVan.Properties.Resources.SendOk, this);
				}
				return true;
			}
			catch (Exception e)
			{
				// This is the only sendModbusError call that passes an exception. Every other
				// failure passes null.
				sendModbusError(e, sh);
				return false;
			}
		}
		#endregion
	}//fine classe
}//fine namespace
