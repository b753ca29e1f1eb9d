/*
 * Handles events for a configuration wizard form and manages a SIM phone book on a device reached
 * over Modbus RTU through a serial port. Enable combo boxes switch their settings group boxes on
 * or off, and recipient buttons open frmSelezioneContatti to replace a contact group stored in
 * conf. The Modbus read-list buttons change conf.readModbus and then rebuild both grids that
 * depend on it. For the SIM book, startComm opens the port and configures mRtu. A command is
 * written at register 9000, and that register, or the "simNumbers" registers, is polled until a
 * status bit appears. Button handlers mirror each confirmed device change into conf.simBook,
 * redraw it with conf.buildSimBook, and call simOperationFail on any failure.
 */
using System;
using System.Windows.Forms;
using System.Threading;
using System.IO;
using System.Collections.Generic;
using System.Net.Sockets;
using System.IO.Ports;
using Easy_AlriVan.Properties;

namespace Easy_AlriVan {
	public partial class procedura_guidata : Form {
		private void ButtonTot3DestinatariAl_Click (object sender, EventArgs e)
		{
			// The shared phone and mail lists go by ref along with the current group, and the
			// dialog starts from that group; the same pattern repeats for every recipient button
			// below.
			frmSelezioneContatti frm = new frmSelezioneContatti (ref conf.phoneNum, ref conf.mailAdd, conf.Tot3);
			// The group is replaced only on OK; cancelling or closing the dialog keeps the
			// previous conf.Tot3.
			if (frm.ShowDialog () == DialogResult.OK) {
				conf.Tot3 = frm.alGroup;
			}
		}

		private void ButtonTot4DestinatariAl_Click (object sender, EventArgs e)
		{
			frmSelezioneContatti frm = new frmSelezioneContatti (ref conf.phoneNum, ref conf.mailAdd, conf.Tot4);
			if (frm.ShowDialog () == DialogResult.OK) {
				conf.Tot4 = frm.alGroup;
			}
		}

		private void comboBoxDelta1EnableAl_SelectedIndexChanged (object sender, EventArgs e)
		{
			// Index 0 disables the group box and index 1 enables it; any other index, including -1
			// for no selection, leaves it unchanged. The other enable combos below follow the same
			// rule.
			switch (comboBoxDelta1EnableAl.SelectedIndex) {
			case 0:
				groupBoxDelta1Allarme.Enabled = false;
				break;
			case 1:
				groupBoxDelta1Allarme.Enabled = true;
				break;
			}
		}

		private void comboBoxDelta2EnableAl_SelectedIndexChanged (object sender, EventArgs e)
		{
			switch (comboBoxDelta2EnableAl.SelectedIndex) {
			case 0:
				groupBoxDelta2Allarme.Enabled = false;
				break;
			case 1:
				groupBoxDelta2Allarme.Enabled = true;
				break;
			}
		}

		private void comboBoxDelta3EnableAl_SelectedIndexChanged (object sender, EventArgs e)
		{
			switch (comboBoxDelta3EnableAl.SelectedIndex) {
			case 0:
				groupBoxDelta3Allarme.Enabled = false;
				break;
			case 1:
				groupBoxDelta3Allarme.Enabled = true;
				break;
			}
		}

		private void comboBoxDelta4EnableAl_SelectedIndexChanged (object sender, EventArgs e)
		{
			switch (comboBoxDelta4EnableAl.SelectedIndex) {
			case 0:
				groupBoxDelta4Allarme.Enabled = false;
				break;
			case 1:
				groupBoxDelta4Allarme.Enabled = true;
				break;
			}
		}

		private void ButtonDelta1DestinatariAl_Click (object sender, EventArgs e)
		{
			// Each Delta alarm keeps its own recipient group in conf, so each button edits only
			// its own field.
			frmSelezioneContatti frm = new frmSelezioneContatti (ref conf.phoneNum, ref conf.mailAdd, conf.Delta1);
			if (frm.ShowDialog () == DialogResult.OK) {
				conf.Delta1 = frm.alGroup;
			}
		}

		private void ButtonDelta2DestinatariAl_Click (object sender, EventArgs e)
		{
			frmSelezioneContatti frm = new frmSelezioneContatti (ref conf.phoneNum, ref conf.mailAdd, conf.Delta2);
			if (frm.ShowDialog () == DialogResult.OK) {
				conf.Delta2 = frm.alGroup;
			}
		}

		private void ButtonDelta3DestinatariAl_Click (object sender, EventArgs e)
		{
			frmSelezioneContatti frm = new frmSelezioneContatti (ref conf.phoneNum, ref conf.mailAdd, conf.Delta3);
			if (frm.ShowDialog () == DialogResult.OK) {
				conf.Delta3 = frm.alGroup;
			}
		}

		private void ButtonDelta4DestinatariAl_Click (object sender, EventArgs e)
		{
			frmSelezioneContatti frm = new frmSelezioneContatti (ref conf.phoneNum, ref conf.mailAdd, conf.Delta4);
			if (frm.ShowDialog () == DialogResult.OK) {
				conf.Delta4 = frm.alGroup;
			}
		}

		private void comboBoxBlackoutEnableAl_SelectedIndexChanged (object sender, EventArgs e)
		{
			// Besides the group box, the choice also gates the return-from-blackout combo and
			// resets the threshold to 0 when disabled or 2 when enabled. Disabling the return
			// combo does not disable groupBoxRientroBlackoutAllarme, which keeps its last state.
			switch (comboBoxBlackoutEnableAl.SelectedIndex) {
			case 0:
				groupBoxBlackoutAllarme.Enabled = false;
				comboBoxRientroBlackoutEnableAl.Enabled = false;
				numericUpDownBlackoutSoglia.Value = 0;
				break;
			case 1:
				groupBoxBlackoutAllarme.Enabled = true;
				comboBoxRientroBlackoutEnableAl.Enabled = true;
				numericUpDownBlackoutSoglia.Value = 2;
				break;
			}
		}

		private void comboBoxRientroBlackoutEnableAl_SelectedIndexChanged (object sender, EventArgs e)
		{
			// Gates only the return-alarm group box; the blackout handler above controls whether
			// this combo can be used at all.
			switch (comboBoxRientroBlackoutEnableAl.SelectedIndex) {
			case 0:
				groupBoxRientroBlackoutAllarme.Enabled = false;
				break;
			case 1:
				groupBoxRientroBlackoutAllarme.Enabled = true;
				break;
			}
		}

		private void ButtonBlackoutDestinatariAl_Click (object sender, EventArgs e)
		{
			// The blackout alarm and its return share this one recipient group; no separate group
			// is edited for the return.
			frmSelezioneContatti frm = new frmSelezioneContatti (ref conf.phoneNum, ref conf.mailAdd, conf.Blackout);
			if (frm.ShowDialog () == DialogResult.OK) {
				conf.Blackout = frm.alGroup;
			}
		}

		private void comboBoxLeak1Enable_SelectedIndexChanged (object sender, EventArgs e)
		{
			switch (comboBoxLeak1Enable.SelectedIndex) {
			case 0:
				groupBoxLeak1.Enabled = false;
				break;
			case 1:
				groupBoxLeak1.Enabled = true;
				break;
			}
		}

		private void comboBoxLeak2Enable_SelectedIndexChanged (object sender, EventArgs e)
		{
			switch (comboBoxLeak2Enable.SelectedIndex) {
			case 0:
				groupBoxLeak2.Enabled = false;
				break;
			case 1:
				groupBoxLeak2.Enabled = true;
				break;
			}
		}

		private void comboBoxLeak3Enable_SelectedIndexChanged (object sender, EventArgs e)
		{
			switch (comboBoxLeak3Enable.SelectedIndex) {
			case 0:
				groupBoxLeak3.Enabled = false;
				break;
			case 1:
				groupBoxLeak3.Enabled = true;
				break;
			}
		}

		private void comboBoxLeak4Enable_SelectedIndexChanged (object sender, EventArgs e)
		{
			switch (comboBoxLeak4Enable.SelectedIndex) {
			case 0:
				groupBoxLeak4.Enabled = false;
				break;
			case 1:
				groupBoxLeak4.Enabled = true;
				break;
			}
		}

		private void ButtonLeak1Destinatari_Click (object sender, EventArgs e)
		{
			// Same recipient-selection pattern as above; the edited group is stored in conf.Leak1.
			frmSelezioneContatti frm = new frmSelezioneContatti (ref conf.phoneNum, ref conf.mailAdd, conf.Leak1);
			if (frm.ShowDialog () == DialogResult.OK) {
				conf.Leak1 = frm.alGroup;
			}
		}

		private void ButtonLeak2Destinatari_Click (object sender, EventArgs e)
		{
			frmSelezioneContatti frm = new frmSelezioneContatti (ref conf.phoneNum, ref conf.mailAdd, conf.Leak2);
			if (frm.ShowDialog () == DialogResult.OK) {
				conf.Leak2 = frm.alGroup;
			}
		}

		private void ButtonLeak3Destinatari_Click (object sender, EventArgs e)
		{
			frmSelezioneContatti frm = new frmSelezioneContatti (ref conf.phoneNum, ref conf.mailAdd, conf.Leak3);
			if (frm.ShowDialog () == DialogResult.OK) {
				conf.Leak3 = frm.alGroup;
			}
		}

		private void ButtonLeak4Destinatari_Click (object sender, EventArgs e)
		{
			frmSelezioneContatti frm = new frmSelezioneContatti (ref conf.phoneNum, ref conf.mailAdd, conf.Leak4);
			if (frm.ShowDialog () == DialogResult.OK) {
				conf.Leak4 = frm.alGroup;
			}
		}

		private void comboBoxHours1EnableAl_SelectedIndexChanged (object sender, EventArgs e)
		{
			switch (comboBoxHours1EnableAl.SelectedIndex) {
			case 0:
				groupBoxHours1Allarme.Enabled = false;
				break;
			case 1:
				groupBoxHours1Allarme.Enabled = true;
				break;
			}
		}

		private void comboBoxHours2EnableAl_SelectedIndexChanged (object sender, EventArgs e)
		{
			switch (comboBoxHours2EnableAl.SelectedIndex) {
			case 0:
				groupBoxHours2Allarme.Enabled = false;
				break;
			case 1:
				groupBoxHours2Allarme.Enabled = true;
				break;
			}
		}

		private void comboBoxHours3EnableAl_SelectedIndexChanged (object sender, EventArgs e)
		{
			switch (comboBoxHours3EnableAl.SelectedIndex) {
			case 0:
				groupBoxHours3Allarme.Enabled = false;
				break;
			case 1:
				groupBoxHours3Allarme.Enabled = true;
				break;
			}
		}

		private void comboBoxHours4EnableAl_SelectedIndexChanged (object sender, EventArgs e)
		{
			switch (comboBoxHours4EnableAl.SelectedIndex) {
			case 0:
				groupBoxHours4Allarme.Enabled = false;
				break;
			case 1:
				groupBoxHours4Allarme.Enabled = true;
				break;
			}
		}

		private void ButtonHours1DestinatariAl_Click (object sender, EventArgs e)
		{
			// Same recipient-selection pattern; the edited group is stored in conf.Hours1.
			frmSelezioneContatti frm = new frmSelezioneContatti (ref conf.phoneNum, ref conf.mailAdd, conf.Hours1);
			if (frm.ShowDialog () == DialogResult.OK) {
				conf.Hours1 = frm.alGroup;
			}
		}

		private void ButtonHours2DestinatariAl_Click (object sender, EventArgs e)
		{
			frmSelezioneContatti frm = new frmSelezioneContatti (ref conf.phoneNum, ref conf.mailAdd, conf.Hours2);
			if (frm.ShowDialog () == DialogResult.OK) {
				conf.Hours2 = frm.alGroup;
			}
		}

		private void ButtonHours3DestinatariAl_Click (object sender, EventArgs e)
		{
			frmSelezioneContatti frm = new frmSelezioneContatti (ref conf.phoneNum, ref conf.mailAdd, conf.Hours3);
			if (frm.ShowDialog () == DialogResult.OK) {
				conf.Hours3 = frm.alGroup;
			}
		}

		private void ButtonHours4DestinatariAl_Click (object sender, EventArgs e)
		{
			frmSelezioneContatti frm = new frmSelezioneContatti (ref conf.phoneNum, ref conf.mailAdd, conf.Hours4);
			if (frm.ShowDialog () == DialogResult.OK) {
				conf.Hours4 = frm.alGroup;
			}
		}

		private void comboBoxAckRing_SelectedIndexChanged (object sender, EventArgs e)
		{
		
		}

		private void comboBoxUnitaMisuraCaldaia_SelectedIndexChanged (object sender, EventArgs e)
		{
			// The selected unit text is copied into all six temperature unit boxes, so the labels
			// always match the chosen unit.
			textBoxUnitaTemp1.Text = comboBoxUnitaMisuraCaldaia.SelectedItem.ToString ();
			textBoxUnitaTemp2.Text = comboBoxUnitaMisuraCaldaia.SelectedItem.ToString ();
			textBoxUnitaTemp3.Text = comboBoxUnitaMisuraCaldaia.SelectedItem.ToString ();
			textBoxUnitaTemp4.Text = comboBoxUnitaMisuraCaldaia.SelectedItem.ToString ();
			textBoxUnitaTemp5.Text = comboBoxUnitaMisuraCaldaia.SelectedItem.ToString ();
			textBoxUnitaTemp6.Text = comboBoxUnitaMisuraCaldaia.SelectedItem.ToString ();
		}

		private void comboBoxComfortEnableCaldaia_SelectedIndexChanged (object sender, EventArgs e)
		{
			switch (comboBoxComfortEnableCaldaia.SelectedIndex) {
			case 0:
				groupBoxComfortCaldaia.Enabled = false;
				break;
			case 1:
				groupBoxComfortCaldaia.Enabled = true;
				break;
			}
		}

		private void comboBoxTMaxEnableCaldaia_SelectedIndexChanged (object sender, EventArgs e)
		{
			switch (comboBoxTMaxEnableCaldaia.SelectedIndex) {
			case 0:
				groupBoxTMaxCaldaia.Enabled = false;
				break;
			case 1:
				groupBoxTMaxCaldaia.Enabled = true;
				break;
			}
		}

		private void comboBoxTMinEnableCaldaia_SelectedIndexChanged (object sender, EventArgs e)
		{
			switch (comboBoxTMinEnableCaldaia.SelectedIndex) {
			case 0:
				groupBoxTMinCaldaia.Enabled = false;
				break;
			case 1:
				groupBoxTMinCaldaia.Enabled = true;
				break;
			}
		}

		private void ButtonTMaxDestinatariCaldaia_Click (object sender, EventArgs e)
		{
			// The maximum and minimum temperature alarms keep separate recipient groups,
			// conf.TempMax and conf.TempMin.
			frmSelezioneContatti frm = new frmSelezioneContatti (ref conf.phoneNum, ref conf.mailAdd, conf.TempMax);
			if (frm.ShowDialog () == DialogResult.OK) {
				conf.TempMax = frm.alGroup;
			}
		}

		private void ButtonTMinDestinatariCaldaia_Click (object sender, EventArgs e)
		{
			frmSelezioneContatti frm = new frmSelezioneContatti (ref conf.phoneNum, ref conf.mailAdd, conf.TempMin);
			if (frm.ShowDialog () == DialogResult.OK) {
				conf.TempMin = frm.alGroup;
			}

		}

		/// <summary>
		/// Leaving either hysteresis box copies its value into the other, so the maximum and
		/// minimum thresholds always end up with the same hysteresis.
		/// </summary>
		private void numericUpDownTMaxIsteresiCaldaia_Leave (object sender, EventArgs e)
		{
			numericUpDownTMinIsteresiCaldaia.Value = numericUpDownTMaxIsteresiCaldaia.Value;
		}

		private void numericUpDownTMinIsteresiCaldaia_Leave (object sender, EventArgs e)
		{
			numericUpDownTMaxIsteresiCaldaia.Value = numericUpDownTMinIsteresiCaldaia.Value;
		}

		private void buttonEditModbus_Click (object sender, EventArgs e)
		{
			// Editing needs exactly one selected row; with none or several selected, nothing is
			// edited, but both grids are still rebuilt.
			if (this.dataGridViewReadModbus.SelectedRows.Count == 1) {
				conf.editReadModbus (conf.readModbus, dataGridViewReadModbus.SelectedRows [0].Index);
			}
			conf.buildDataGridViewReadModbus (this.dataGridViewReadModbus, conf.readModbus);
			// The log variables grid is rebuilt as well because it is built from conf.readModbus
			// together with conf.ListaVariabili.
			conf.buildDataGridViewLogVariabili (this.dataGridViewLogVariabili, conf.ListaVariabili, conf.readModbus);
		}

		private void buttonAddModbus_Click (object sender, EventArgs e)
		{
			conf.addReadModbus (conf.readModbus);
			conf.buildDataGridViewReadModbus (this.dataGridViewReadModbus, conf.readModbus);
			conf.buildDataGridViewLogVariabili (this.dataGridViewLogVariabili, conf.ListaVariabili, conf.readModbus);
		}

		private void buttonDelModbus_Click (object sender, EventArgs e)
		{
			int[] indici;
			// DataGridView.SelectedRows is not ordered by row position, so the indices are
			// collected and then sorted ascending before delReadModbus receives them.
			if (dataGridViewReadModbus.SelectedRows.Count > 0) {
				indici = new int[dataGridViewReadModbus.SelectedRows.Count];
				for (int c = 0; c < dataGridViewReadModbus.SelectedRows.Count; c++) {
					indici [c] = dataGridViewReadModbus.SelectedRows [c].Index;
				}
				Array.Sort (indici);
				conf.delReadModbus (conf.readModbus, indici);
			}
			conf.buildDataGridViewReadModbus (this.dataGridViewReadModbus, conf.readModbus);
			conf.buildDataGridViewLogVariabili (this.dataGridViewLogVariabili, conf.ListaVariabili, conf.readModbus);
		}

		private void comboBoxRS485_1_abilitazione_SelectedIndexChanged (object sender, EventArgs e)
		{
			// Unlike the switch-based handlers, any index other than 1, including -1, disables the
			// RS485 group box.
			if (this.comboBoxRS485_1_abilitazione.SelectedIndex == 1) {
				this.groupBoxRS485_1.Enabled = true;
			} else {
				this.groupBoxRS485_1.Enabled = false;
			}
		}

		private void comboBoxRS485_2_abilitazione_SelectedIndexChanged (object sender, EventArgs e)
		{
			if (this.comboBoxRS485_2_abilitazione.SelectedIndex == 1) {
				this.groupBoxRS485_2.Enabled = true;
			} else {
				this.groupBoxRS485_2.Enabled = false;
			}
		}

		/// <summary>
		/// Common error exit for SIM operations: it closes the port if open, shows
		/// Resources.SimError, re-enables the phone book group and resets the progress bar, so the
		/// form is usable again after a failure.
		/// </summary>
		private void simOperationFail (Exception ex = null)
		{
			if (mCom.Serial_isOpen ()) {
				mCom.Serial_Close ();
			}
			EasyUtil.visualizzaMsg (Resources.SimError, this);
			GroupBoxRubricaEstesa.Enabled = true;
			ProgressBarSim.Value = 0;
		}

		/// <summary>
		/// An index of 0 means no slot was given, so the first free index from
		/// conf.SimGetFirstFreeIndex is used. The contact is added to conf.simBook only if
		/// conf.checkNumeroDoppio accepts it; the grid is not redrawn here.
		/// </summary>
		private void aggiungiSIMDatagrid (string numero, int index = 0, bool riservata = false)
		{
			DataTypes.Contact c = new DataTypes.Contact ();
			c.contatto = numero;
			if (index == 0) {
				c.indice = conf.SimGetFirstFreeIndex ();
			} else {
				c.indice = index;
			}
			if (riservata) {
				c.reserved = true;
			}
			if (conf.checkNumeroDoppio (c)) {
				conf.simBook.Add (c);
			}
		}

		private void cancellaSIMDatagrid (int index)
		{
			// Removes only the first entry whose indice matches; if no entry matches, conf.simBook
			// is left unchanged.
			for (int c = 0; c < conf.simBook.Count; c++) {
				if (conf.simBook [c].indice == index) {
					conf.simBook.RemoveAt (c);
					break;
				}
			}
		}

		private void startComm ()
		{
			// Any open port is closed first so each SIM operation starts from a fresh connection;
			// setNumeroRubrica closes the port when it finishes.
			if (mCom.Serial_isOpen ()) {
				mCom.Serial_Close ();
			}
			// Port settings are 115200 baud, no parity, 8 data bits and one stop bit; the Modbus
			// layer then uses slave address 1, 5 retries and a timeout of 500.
			mCom.Serial_Open (com, 115200, Parity.None, 8, StopBits.One, 300, Handshake.None);
			mRtu.Modbus_setSerial (ref mCom);
			mRtu.nRetry = 5;
			mRtu.Address = 1;
			mRtu.Timeout = 500;

			// DTR and RTS are raised only when the port actually opened; otherwise the failure
			// path is shown to the user.
			if (mCom.Serial_isOpen ()) {
				mCom.setDTR (true);
				mCom.setRTS (true);
			} else {
				simOperationFail ();
			}
		}

		/// <summary>
		/// Returns the device status word, or 8192 when the command write fails; analizzaEsitoSim
		/// maps 8192 to Resources.SimError.
		/// </summary>
		private int setNumeroRubrica (string numero, int index, ref ProgressBar bar)
		{
			startComm ();
			bar.Value = 0;
			byte[] result;
			// The 12 registers sent at 9000 are laid out as the command, then the slot index, then
			// 10 registers holding the number as converted by EasyUtil.stringaToRegistro.
			int[] values = new int[12];
			values [0] = SIM_SET;
			values [1] = index;
			EasyUtil.stringaToRegistro (numero, 10, ref values, 2);
			result = mRtu.Write_Multiple_Register (9000, 12, ref values);
			if (result.Length == 0) {
				return (8192);
			} else {
				bar.Value = 20;
			}
			values [0] = 0;
			// Polling stops when bit 32768 is set, when an error bit 4096, 8192 or 16384 is set,
			// or when the bar reaches 90. Starting at 20 and adding 2 per 500 ms pause, that is at
			// most 35 polls, about 17.5 seconds.
			while (((values [0] & 32768) != 32768) & bar.Value < 90) {
				values = mRtu.Read_Holding_Registers (9000, 1);
				if ((values [0] & 4096) == 4096 ||
					(values [0] & 8192) == 8192 ||
					(values [0] & 16384) == 16384) {
					break;
				}
				Thread.Sleep (500);
				bar.Value += 2;
			}
			mCom.Serial_Close ();
			bar.Value = 100;
			// The last status word read is returned as it is; if polling timed out without a
			// status bit, analizzaEsitoSim falls to its default case and reports an error.
			return values [0];
		}

		/// <summary>
		/// The query must hold the command and slot; it is written to registers 9000 and 9001. On
		/// success, values is replaced by a new 12-register read from 9000, so the caller receives
		/// the status word followed by the contact registers.
		/// </summary>
		private bool getNumeroRubrica (int[] query, ref int[] values)
		{
			byte[] result = mRtu.Write_Multiple_Register (9000, 2, ref query);
			if (result.Length == 0) {
				return false;
			}
			values [0] = 0;
			int nretry = 0;
			Thread.Sleep (500);
			// After an initial 500 ms wait, register 9000 is polled at most 10 times, 500 ms
			// apart. Bit 8192 or 4096 aborts the wait at once; bit 16384 is not checked here.
			while (((values [0] & 32768) != 32768) & nretry < 10) {
				values = mRtu.Read_Holding_Registers (9000, 1);
				if ((values [0] & 8192) == 8192) {
					return false;
				}
				if ((values [0] & 4096) == 4096) {
					return false;
				}
				if (nretry > 100) {
					return false;
				}
				Thread.Sleep (500);
				nretry++;
			}
			// Only a set bit 32768 leads to reading the full 12-register block; running out of
			// polls returns false.
			if ((values [0] & 32768) == 32768) {
				values = mRtu.Read_Holding_Registers (9000, 12);
				if (values.Length == 0) {
					return false;
				}
				return true;
			}
			return false;
		}

		private bool cleanRubrica (ref ProgressBar bar)
		{
			
			bar.Value = 0;
			startComm ();

			int[] values;
			// A single SIM_CLEAR write at 9000 starts the clear; progress is then tracked by
			// reading the contact count back rather than the status bit.
			byte[] result = mRtu.Write_Single_Register (9000, SIM_CLEAR);
			if (result.Length == 0) {
				return false;
			}
			bar.Value = 10;
			int contattiResidui = 1;
			// Up to 20 checks, 500 ms apart, so the clear gets about 10 seconds to finish before
			// false is returned.
			for (int n = 0; n < 20; n++) {
				Thread.Sleep (500);
				int index = registri.getRegFromLabel ("simNumbers");
				values = mRtu.Read_Holding_Registers (index, 2);
				if (values.Length == 0) {
					return false;
				}
				// The remaining-contact count is the high byte of the second "simNumbers"
				// register; for example, 0x0305 gives (0x0305 & 0xFF00) >> 8 = 3 contacts still
				// present.
				contattiResidui = (values [1] & 0xFF00) >> 8;
				if (contattiResidui == 0) {
					return true;
				}
				bar.Value += 8;
			}
			return false;
		}

		/// <summary>
		/// Slot counts come from the low bytes of the two registers at "simNumbers": the first is
		/// the slot total, the second the number of filled slots. Slots are queried from 1 upward.
		/// The loop stops once every filled slot is found or every slot up to the total is queried.
		/// </summary>
		private bool leggiRubricaSim (ref ProgressBar bar)
		{
			startComm ();
			bar.Value = 0;
			int[] resQuery, query;
			int total, matchedTot, slot, index;
			int[] num = new int[10];
			resQuery = new int[12];
			// The register address comes from the label lookup, so the slot total and filled count
			// are read from wherever "simNumbers" is mapped.
			index = registri.getRegFromLabel ("simNumbers");
			resQuery = mRtu.Read_Holding_Registers (index, 2);
			if (resQuery.Length == 0) {
				return false;
			}
			// Low bytes only: a first register of 0x00FA gives 250 slots in total.
			total = resQuery [0] & 0xFF;
			matchedTot = resQuery [1] & 0xFF;

			EasyUtil.redim (ref resQuery, 12);
			slot = 1;
			index = 0;
			query = new int[2];
			bar.Value = 5;
			// The index variable is reused here as the count of filled slots found so far, which
			// lets the loop stop early once matchedTot contacts are read.
			while (index < matchedTot & slot <= total) {
				query [0] = SIM_GET;
				query [1] = slot;
				//se la query restituisce qualcosa, incrementa 
				if (getNumeroRubrica (query, ref resQuery)) {
					// The 10 contact registers start at position 2, after the status word and the
					// slot index.
					Array.Copy (resQuery, 2, num, 0, 10);
					// A slot whose first contact register is 0 is treated as empty: it is skipped
					// and does not count toward matchedTot.
					if (num [0] != 0) {
						index++;
						bool enable = true;
						// The flag passed to aggiungiSIMDatagrid as riservata is true unless bit
						// 256 of the status word is set.
						if ((resQuery [0] & 256) == 256) {
							enable = false;
						}
						aggiungiSIMDatagrid (EasyUtil.registroToStringa (10, ref num), slot, enable);
					}
					
					// Progress grows 0.36 per slot, so slot 250 gives 5 + 90 = 95 before the final
					// 100.
					bar.Value = 5 + (int)(slot * 0.36);
					slot++;
					Thread.Sleep (100);

				} else {
					// A single failed slot query aborts the whole read; contacts added so far stay
					// in conf.simBook, and the caller clears them.
					return false;
				}
			}
			bar.Value = 100;
			return true;
		}

		private bool analizzaEsitoSim (int val, bool show = false)
		{
			// Only the top four bits are compared. For example, 0x8005 masks to 0x8000 and counts
			// as success, while 0x9000 matches no case and falls to the default error.
			val &= 0xF000;

			switch (val) {
			case 32768:
				// With show false, the result is only returned; batch callers use this and report
				// failure through simOperationFail instead.
				if (show) {
					EasyUtil.visualizzaMsg (Resources.SimUpdateOK, this);
				}
				return true;
			case 4096:
				if (show) {
					EasyUtil.visualizzaMsgErrore (Resources.SimAssente, this);
				}
				return false;
			case 8192:
				if (show) {
					EasyUtil.visualizzaMsgErrore (Resources.SimError, this);
				}
				return false;
			case 16384:
				if (show) {
					EasyUtil.visualizzaMsgErrore (Resources.SimPiena, this);
				}
				return false;
			default:
				if (show) {
					EasyUtil.visualizzaMsgErrore (Resources.SimError, this);
				}
				return false;
			}
		}

		private void btnAggiungiRubrica_Click (object sender, EventArgs e)
		{
			try {
				// An empty number box does nothing. Otherwise the device is written first, and the
				// local book is updated only after analizzaEsitoSim confirms success.
				if (txtNumeroAggiungereRubrica.Text != "") {
					GroupBoxRubricaEstesa.Enabled = false;
					// Slot 0 is sent to the device, and the local entry also gets index 0, which
					// makes aggiungiSIMDatagrid pick the first free local index.
					int result = this.setNumeroRubrica (this.txtNumeroAggiungereRubrica.Text, 0, ref this.ProgressBarSim);
					if (analizzaEsitoSim (result, true)) {
						this.aggiungiSIMDatagrid (this.txtNumeroAggiungereRubrica.Text, 0, false);
						this.conf.buildSimBook (ref this.dataGridViewSimEstesa);
						// The text is cleared only on success, so after a failure the number stays
						// in the box to be sent again.
						this.txtNumeroAggiungereRubrica.Text = "";
					}
					GroupBoxRubricaEstesa.Enabled = true;
					this.ProgressBarSim.Value = 0;
					this.mCom.Serial_Close ();
				}
			} catch (System.Exception) {
				simOperationFail ();
			}
		}

		private void btnCancellaRubrica_Click (object sender, EventArgs e)
		{
			try {
				if (EasyUtil.visualizzaConfermaMsg (Resources.SimDeleteConf, this)) {

					int result;
					string number = "0";
					int nindex = 0;
					GroupBoxRubricaEstesa.Enabled = false;
					if (this.dataGridViewSimEstesa.SelectedRows.Count > 0) {
						for (int r = 0; r < this.dataGridViewSimEstesa.SelectedRows.Count; r++) {
							// Cells[0] of each selected row holds the slot index. A slot is
							// deleted by writing the number "0" into it with setNumeroRubrica.
							nindex = (int)this.dataGridViewSimEstesa.SelectedRows [r].Cells [0].Value;
							result = this.setNumeroRubrica (number, nindex, ref this.ProgressBarSim);
							if (analizzaEsitoSim (result)) {
								this.cancellaSIMDatagrid (nindex);
							} else {
								// On the first failure, the grid is redrawn to show the deletions
								// already done and the loop stops, so later selected rows are not
								// touched.
								this.conf.buildSimBook (ref this.dataGridViewSimEstesa);
								simOperationFail ();
								return;
							}
						}
					}
					this.conf.buildSimBook (ref this.dataGridViewSimEstesa);
					GroupBoxRubricaEstesa.Enabled = true;
					this.mCom.Serial_Close ();
					EasyUtil.visualizzaMsg (Resources.SimUpdateOK, this);
					this.ProgressBarSim.Value = 0;
				}
			} catch (System.Exception) {
				this.conf.buildSimBook (ref this.dataGridViewSimEstesa);
				simOperationFail ();
			}
		}

		private void btnCancellaTuttaRubrica_Click (object sender, EventArgs e)
		{

			try {

				GroupBoxRubricaEstesa.Enabled = false;
				// After the device clear succeeds, only contacts flagged reserved are kept in the
				// local book; every other entry is dropped without reading the device again.
				if (this.cleanRubrica (ref this.ProgressBarSim)) {
					List<DataTypes.Contact> tra = new List<Easy_AlriVan.DataTypes.Contact> ();
					foreach (DataTypes.Contact cont in conf.simBook) {
						if (cont.reserved) {
							tra.Add (cont);
						}
					}
					conf.simBook = tra;
					this.conf.buildSimBook (ref this.dataGridViewSimEstesa);
					EasyUtil.visualizzaMsg (Resources.SimUpdateOK, this);
				} else {
					EasyUtil.visualizzaMsgErrore (Resources.SimError, this);
				}
				GroupBoxRubricaEstesa.Enabled = true;
				this.ProgressBarSim.Value = 0;
				this.mCom.Serial_Close ();
			} catch (System.Exception) {
				simOperationFail ();
			}
		}

		private void ButtonImportaRubrica_Click (object sender, EventArgs e)
		{
			try {

				int result;
				OpenFileDialog importFileDialog = new OpenFileDialog();
				importFileDialog.AddExtension = true;
				importFileDialog.Multiselect = false;
				importFileDialog.CheckFileExists = true;
				// Import expects a .mySIM text file with one number per line, as written by the
				// export handler.
				importFileDialog.Filter = "(*.mySIM) | *.mySIM";
				importFileDialog.Title = Resources.SelImportFile;

				string FilePath = Environment.GetFolderPath (Environment.SpecialFolder.Desktop);
				importFileDialog.InitialDirectory = FilePath;

				if (importFileDialog.ShowDialog () == DialogResult.OK) {

					GroupBoxRubricaEstesa.Enabled = false;
					FilePath = importFileDialog.FileName;

					using (StreamReader sr = new StreamReader (FilePath)) {

						while (!sr.EndOfStream) {
							string number = sr.ReadLine ();
							// Each line is written to the device with slot 0, one setNumeroRubrica
							// call and port open/close per number, with a 500 ms pause after each
							// success.
							result = this.setNumeroRubrica (number, 0, ref this.ProgressBarSim);
							if (analizzaEsitoSim (result)) {
								this.aggiungiSIMDatagrid (number, 0, false);
								System.Threading.Thread.Sleep (500);
							} else {
								// Import stops at the first failed number; numbers already
								// imported stay in the book and on the device.
								this.conf.buildSimBook (ref this.dataGridViewSimEstesa);
								simOperationFail ();
								return;
							}
						}
					}
					this.conf.buildSimBook (ref this.dataGridViewSimEstesa);
					GroupBoxRubricaEstesa.Enabled = true;
					this.ProgressBarSim.Value = 0;
					this.mCom.Serial_Close ();
					EasyUtil.visualizzaMsg (Resources.SimUpdateOK, this);
				}
			} catch (System.Exception) {
				simOperationFail ();
			}
		}

		private void ButtonEsportaRubrica_Click (object sender, EventArgs e)
		{

			try {
			
				SaveFileDialog exportFileDialog = new SaveFileDialog();
				exportFileDialog.Title = Resources.SelExportFile;
				string FilePath = Environment.GetFolderPath (Environment.SpecialFolder.Desktop);
				exportFileDialog.InitialDirectory = FilePath;
				exportFileDialog.Filter = "(*.mySIM) | *.mySIM";

				if (exportFileDialog.ShowDialog () == DialogResult.OK) {

					GroupBoxRubricaEstesa.Enabled = false;
					FilePath = exportFileDialog.FileName;
					// Any existing file is removed and an empty one created, so the appending
					// StreamWriter below starts from an empty file.
					if (File.Exists (FilePath)) {
						File.Delete (FilePath);
					}

					FileStream fs = new FileStream (FilePath , FileMode.Create);

					fs.Close ();

					StreamWriter sw = new StreamWriter (FilePath, true);

					// Column 1 of each grid row holds the number text, which is written one per
					// line in grid order.
					for (int rigaCorrente = 0; rigaCorrente < this.dataGridViewSimEstesa.Rows.Count; rigaCorrente++) {

						DataGridViewRow row = this.dataGridViewSimEstesa.Rows [rigaCorrente];
						sw.WriteLine (row.Cells [1].Value.ToString ());

					}

					sw.Close ();      
					this.GroupBoxRubricaEstesa.Enabled = true;
					EasyUtil.visualizzaMsg (Resources.RubricaExportSuccess, this);
				}
			} catch (System.Exception) {
				GroupBoxRubricaEstesa.Enabled = true;
				EasyUtil.visualizzaMsg (Resources.RubricaExportFail, this);
			}
		}

		private void btnLeggiTuttaRubrica_Click (object sender, EventArgs e)
		{

			try {

				// Both the book and the grid are emptied before reading so that device contacts
				// are not merged with stale local entries.
				this.conf.simBook.Clear ();
				this.dataGridViewSimEstesa.Rows.Clear ();

				this.GroupBoxRubricaEstesa.Enabled = false;
				if (this.leggiRubricaSim (ref this.ProgressBarSim)) {
				
					this.conf.buildSimBook (ref this.dataGridViewSimEstesa);
					EasyUtil.visualizzaMsg (Resources.SimReadOK, this);
					GroupBoxRubricaEstesa.Enabled = true;
					// The numbers group is enabled only after a successful read, so edits can
					// start only from a book loaded from the device.
					this.GroupBoxRubricaEstesaNumeri.Enabled = true;
					mCom.Serial_Close ();
				} else {
				
					// A failed or partial read is discarded entirely rather than leaving part of
					// the book shown.
					this.conf.simBook.Clear ();
					this.dataGridViewSimEstesa.Rows.Clear ();
					simOperationFail ();
				}
			} catch (System.Exception e1) {
			

				e1.ToString ();
				this.conf.simBook.Clear ();
				this.dataGridViewSimEstesa.Rows.Clear ();
				simOperationFail ();
			}
		}

        private void comboBoxEnableSimEstesa_SelectedIndexChanged(object sender, EventArgs e) {
            switch (comboBoxEnableSimEstesa.SelectedIndex) {
                case 0:
                    GroupBoxRubricaEstesa.Enabled = false;
                    break;
                case 1:
                    GroupBoxRubricaEstesa.Enabled = true;
                    break;
            }
        }



		private void ComboBoxClockSync_SelectedIndexChanged (object sender, EventArgs e)
		{
			switch (this.ComboBoxClockSync.SelectedIndex) {
			case 0:
				this.groupBoxSincronizzaNTP.Enabled = false;
				break;
			case 1:
				this.groupBoxSincronizzaNTP.Enabled = true;
				break;
			}
		}

		private void ButtonAggiornaDataOra_Click (object sender, EventArgs e)
		{
			DateTime dt = DateTime.Now;
			NumUpDownDay.Value = dt.Day;
			// The year is stored as years since 2000, so the box holds the last two digits of any
			// year from 2000 to 2099.
			NumUpDownYear.Value = dt.Year - 2000;
			NumUpDownMonth.Value = dt.Month;
			NumUpDownHour.Value = dt.Hour;
			NumUpDownMinute.Value = dt.Minute;
			NumUpDownSecond.Value = dt.Second;
		}
	}
}
