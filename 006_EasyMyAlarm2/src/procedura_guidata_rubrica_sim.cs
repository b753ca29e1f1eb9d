/*
 * Reads, adds, deletes, clears, imports and exports SIM phonebook numbers on the device, and keeps
 * several configuration panels in step with the combo boxes that enable them. The SIM handlers
 * disable the phonebook group box and call the device routines. They test the 16-bit result with
 * analizzaEsitoSim, mirror each accepted change into the datagrid, rebuild the grid from
 * conf.buildSimBook and call mCom.Serial_Close; exceptions go to simOperationFail. The pool
 * handlers keep the lights calendar entries, the pump period entry and the pump run-hour limits
 * consistent, writing back entries of conf.timers at fixed indices and redrawing the timer grid.
 * The other handlers toggle group boxes, fill the clock fields from the PC time and copy one
 * command time into every alarm spinner of list 1 or 2.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;

using System.IO;
using System.Net.Sockets;


using Easy_MyAlarm2.DataTypes;
using Controlli;

namespace Easy_MyAlarm2
{
    public partial class procedura_guidata : Form
    {
        #region SIM functions
        /// <summary>
        /// Scans the device's SIM slots and adds each non-empty number to the datagrid, moving the
        /// bar from 0 to 100. Two holding registers at the simNumbers label give the slot count and
        /// the stored-number count in their low bytes. Slots are then requested one at a time from
        /// position 1. Returns false if the register read comes back empty or any slot request
        /// fails; rows already added stay in the grid for the caller to clear.
        /// </summary>
        private bool leggiRubricaSim(ref ProgressBar bar)
        {
            // startComm runs before the first register access, so the link is set up before the
            // slot counts are read.
            startComm();
            bar.Value = 0;
            int[] rec, raw;
            int numRes, maxSim, conta, posiz;
            int[] send;

            bool bres;
            // rec aliases this 10-word buffer, which is reused for every slot's number words.
            int[] numero = new int[10];
            rec = numero;

            raw = new int[12];
            int reg = registri.getRegFromLabel("simNumbers");
            raw = mRtu.Read_Holding_Registers(reg, 2);

            // An empty reply means the read failed; nothing has been added to the grid at this
            // point.
            if (raw.Length == 0)
            {
                return false;
            }

            // Only the low byte of each word counts: for example, raw[0] = 0x0132 gives maxSim =
            // 0x32 = 50.
            maxSim = raw[0] & 0x00FF;
            numRes = raw[1] & 0x00FF;

            // raw becomes the 12-word reply buffer for each slot request: two header words, then
            // the ten number words copied out from index 2.
            EasyUtil.redim(ref raw, 12, false);
            posiz = 1;
            conta = 0;

            send = new int[2];

            bar.Value = 5;

            // The scan ends once numRes numbers have been seen, so trailing empty slots are never
            // queried; maxSim bounds it even if fewer numbers turn up. Example: maxSim 50, numRes
            // 3, numbers in slots 1, 4 and 9 gives exactly 9 requests.
            while ((conta < numRes) & (posiz <= maxSim))
            {
                // Each request frame holds the SIM_GET command and the 1-based slot position.
                send[0] = SIM_GET;
                send[1] = posiz;
                // esegue la richiesta del numero
                if (getNumeroRubrica(send, ref raw))
                {
                    // estrazione del numero dalla ricezione
                    Array.Copy(raw, 2, rec, 0, 10);
                    // A zero first word marks an empty slot; it is not counted or shown, but posiz
                    // and the bar still advance.
                    if (rec[0] != 0)
                    {
                        conta++;
                        bres = true;
                        // When bit 0x0100 of the reply's first header word is set, the row is
                        // added with false instead of true as its third argument.
                        if ((raw[0] & 0x0100) == 0x0100)
                        {
                            bres = false;
                        }
                        // The ten registers are turned into the number text, and the slot position
                        // becomes the row's position.
                        aggiungiSIMDatagrid(EasyUtil.registroToStringa(10, ref rec), posiz, bres);
                    }
                    // Progress grows 0.36 per slot after the initial 5: slot 1 gives 5, slot 100
                    // gives 41, slot 250 gives 95.
                    bar.Value = 5 + (int)(posiz * 0.36);
                    posiz++;
                    // Waits 100 ms between consecutive slot requests.
                    System.Threading.Thread.Sleep(100);
                }
                else // errore protocollo
                {
                    // Leaves at once with the bar where it is; the caller clears the grid and book
                    // on false.
                    return false; // esce dalla ricezione
                }
            }

            bar.Value = 100;
            return true;
        }

        /// <summary>
        /// Maps a device reply to success using only its top four bits, e.g. 0x8123 masks to 0x8000
        /// and returns true. 0x1000, 0x2000 and 0x4000 each select their own error text, and any
        /// other pattern, such as 0x9000 or 0, falls to the generic error. With show false no
        /// message appears and only the bool is returned.
        /// </summary>
        private bool analizzaEsitoSim(int val, bool show = false)
        {
            val = val & 0xF000;
            switch (val)
            {
                case 0x8000:
                    if (show) EasyUtil.visualizzaMsg(Properties.Resources.SimUpdateOK, this);
                    return true;
                case 0x1000:
                    if (show) EasyUtil.visualizzaMsgErrore(Properties.Resources.SimAssente, this, null);
                    return false;
                case 0x2000:
                    if (show) EasyUtil.visualizzaMsgErrore(Properties.Resources.SimError, this, null);
                    return false;
                case 0x4000:
                    if (show) EasyUtil.visualizzaMsgErrore(Properties.Resources.SimPiena, this, null);
                    return false;
                default:
                    if(show) EasyUtil.visualizzaMsgErrore(Properties.Resources.SimError, this, null);
                    return false;
            }
        }

        /// <summary>
        /// Writes the typed number to the device at position 0, the position every add here uses,
        /// and on success shows it in the grid and rebuilds the grid from conf. Empty text does
        /// nothing at all. A rejected reply shows its error through analizzaEsitoSim but still
        /// re-enables the box and closes the port; only an exception goes to simOperationFail.
        /// </summary>
        private void btnAggiungiRubrica_Click(object sender, EventArgs e)
        {
            try
            {
                if (txtNumeroAggiungereRubrica.Text != "")
                {
                    this.GroupBoxRubricaEstesa.Enabled = false;
                    int val = setNumeroRubrica(txtNumeroAggiungereRubrica.Text, 0, ref this.ProgressBarSim);

                    if (analizzaEsitoSim(val, true))
                    {
                        // visualizzazione nel datagrid SIM
                        aggiungiSIMDatagrid(txtNumeroAggiungereRubrica.Text, 0, false);
                        //Aggiornamento dell'oggetto simBook sulla pagina di configurazione
                        conf.buildSimBook(ref this.dataGridViewSimEstesa);
                        // The text is cleared only after a successful write, so a rejected number
                        // stays in place to be corrected.
                        txtNumeroAggiungereRubrica.Text = "";
                    }
                    // Reached after both accepted and rejected replies, so the group box never
                    // stays locked after a normal device answer.
                    this.GroupBoxRubricaEstesa.Enabled = true;
                    ProgressBarSim.Value = 0;
                    mCom.Serial_Close();
                }
            }
            catch(Exception)
            {
                this.simOperationFail(null);
            }
        }

        /// <summary>
        /// After confirmation, clears each selected slot by writing the number "0" to its position,
        /// which is read from the row's first cell. It stops at the first rejected write,
        /// rebuilding the grid from conf and reporting through simOperationFail. A first cell that
        /// does not hold a boxed int throws in the cast and reaches the catch.
        /// </summary>
        private void btnCancellaRubrica_Click(object sender, EventArgs e)
        {
            try
            {
                if(EasyUtil.visualizzaConfermaMsg(Properties.Resources.SimDeleteConf, this))
                {
                    int val;
                    // "0" is the number text written to empty a slot.
                    String txtNumero = "0";

                    int posiz = 0;

                    this.GroupBoxRubricaEstesa.Enabled = false;

                    if (this.dataGridViewSimEstesa.SelectedRows.Count > 0)
                    {
                        for (int i = 0; i < this.dataGridViewSimEstesa.SelectedRows.Count; i++)
                        {
                            // lettura della posizione dalla prima colonna
                            posiz = (int)this.dataGridViewSimEstesa.SelectedRows[i].Cells[0].Value;
                            val = setNumeroRubrica(txtNumero, posiz, ref ProgressBarSim);

                            if (analizzaEsitoSim(val, false))
                            {
                                // The row for this position is removed only after the device
                                // accepted the write, so the grid never drops a number the SIM
                                // still holds.
                                cancellaSIMDatagrid(posiz);
                            }
                            else
                            {
                                conf.buildSimBook(ref this.dataGridViewSimEstesa);
                                this.simOperationFail(null);
                                return ;
                            }
                        }
                    }

                    // Also runs when no rows were selected, so that case still rebuilds the grid,
                    // closes the port and reports success.
                    conf.buildSimBook(ref this.dataGridViewSimEstesa);
                    this.GroupBoxRubricaEstesa.Enabled = true;
                    mCom.Serial_Close();

                    EasyUtil.visualizzaMsg(Properties.Resources.SimUpdateOK, this);
                    ProgressBarSim.Value = 0;

                }

            }
            catch (Exception) {
                conf.buildSimBook(ref this.dataGridViewSimEstesa);
                this.simOperationFail(null);
            }
        }

        /// <summary>
        /// Asks the device to empty the phonebook through cleanRubrica; on success only the
        /// contacts flagged reserved remain in conf.simBook. Both outcomes re-enable the box, reset
        /// the bar and close the port, while an exception goes to simOperationFail.
        /// </summary>
        private void btnCancellaTuttaRubrica_Click(object sender, EventArgs e)
        {
            try
            {
                this.GroupBoxRubricaEstesa.Enabled = false;

                if (cleanRubrica(ref this.ProgressBarSim))
                {
                    // Contacts are collected into a new list and swapped in, rather than removed
                    // from conf.simBook while the foreach is enumerating it.
                    List<Contact> tmp = new List<Contact>();
                    foreach (Contact c in conf.simBook)
                    {
                        if (c.reserved) tmp.Add(c);
                    }
                    conf.simBook = tmp;
                    conf.buildSimBook(ref this.dataGridViewSimEstesa);
                    EasyUtil.visualizzaMsg(Properties.Resources.SimUpdateOK, this);
                }
                else
                {
                    EasyUtil.visualizzaMsgErrore(Properties.Resources.SimError, this, null);
                }

                this.GroupBoxRubricaEstesa.Enabled = true;
                ProgressBarSim.Value = 0;
                mCom.Serial_Close();
            }
            catch (Exception)
            {
                this.simOperationFail(null);
            }
        }

        /// <summary>
        /// Sends each line of the chosen .mySIM file as a new number at position 0, in file order,
        /// with every line passed as it is, blank or not. Each accepted number is added to the grid
        /// and followed by a 500 ms pause. The first rejected number ends the import with the grid
        /// rebuilt from conf and simOperationFail, so numbers before it stay on the device.
        /// </summary>
        private void ButtonImportaRubrica_Click(object sender, EventArgs e)
        {
            int outex;
            try
            {
                OpenFileDialog dlg = new OpenFileDialog();
                dlg.AddExtension = true;
                dlg.Multiselect = false;
                dlg.CheckFileExists = true;
                // Shows only files with the .mySIM extension, the same extension the export
                // writes.
                dlg.Filter = "(*.mySIM) | *.mySIM";
                dlg.Title = Properties.Resources.SelImportFile;
                dlg.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop);

                if (dlg.ShowDialog() == DialogResult.OK)
                {
                    this.GroupBoxRubricaEstesa.Enabled = false;
                    String path = dlg.FileName;
                    // Apri il file "r" solo in lettura
                    var sr = new StreamReader(path);
                    // Lines are read and sent one by one, so a device rejection stops the import
                    // before the rest of the file is read.
                    while (!sr.EndOfStream)
                    {
                        String txtNumero = sr.ReadLine();
                        outex = setNumeroRubrica(txtNumero, 0, ref this.ProgressBarSim);
                        if (analizzaEsitoSim(outex, false))
                        {
                            // visualizzazione nel datagrid SIM
                            aggiungiSIMDatagrid(txtNumero, 0, false);
                            System.Threading.Thread.Sleep(500);
                        }
                        else
                        {
                            conf.buildSimBook(ref this.dataGridViewSimEstesa);
                            this.simOperationFail(null);
                            return; // uscita ad errore
                        }
                    }

                    conf.buildSimBook(ref this.dataGridViewSimEstesa);
                    this.GroupBoxRubricaEstesa.Enabled = true;
                    ProgressBarSim.Value = 0;
                    mCom.Serial_Close();

                    EasyUtil.visualizzaMsg(Properties.Resources.SimUpdateOK, this);
                }
            }
            catch (Exception)
            {
                this.simOperationFail(null);
            }
        }

        /// <summary>
        /// Writes the second cell of every grid row, one per line, to the chosen .mySIM file,
        /// producing the format that ButtonImportaRubrica_Click reads back. Any exception, such as
        /// a row whose second cell is null, shows the export-failure message and re-enables the
        /// box.
        /// </summary>
        private void ButtonEsportaRubrica_Click(object sender, EventArgs e)
        {
            try
            {
                SaveFileDialog dlg = new SaveFileDialog();
                dlg.Tag = Properties.Resources.SelExportFile;
                dlg.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop);
                dlg.Filter = "(*.mySIM) | *.mySIM";
                if (dlg.ShowDialog() == DialogResult.OK)
                {
                    this.GroupBoxRubricaEstesa.Enabled = false;
                    String path = dlg.FileName;
                    // Se il file esiste eliminarlo
                    if (System.IO.File.Exists(path))
                    {
                        System.IO.File.Delete(path);
                    }
                    // creazione del file
                    FileStream sr = new FileStream(path, FileMode.Create);
                    sr.Close();
                    // The file was just emptied, so appending leaves it holding only this export.
                    var sw = new StreamWriter(path, true);
                    for (int i = 0; i < this.dataGridViewSimEstesa.Rows.Count; i++)
                    {
                        sw.WriteLine(this.dataGridViewSimEstesa.Rows[i].Cells[1].Value.ToString());
                    }
                    sw.Close();
                    this.GroupBoxRubricaEstesa.Enabled = true;
                    EasyUtil.visualizzaMsg(Properties.Resources.RubricaExportSuccess, this);
                }

            }
            catch (Exception)
            {
                this.GroupBoxRubricaEstesa.Enabled = true;
                EasyUtil.visualizzaMsg(Properties.Resources.RubricaExportFail, this);
            }
        }

        /// <summary>
        /// Replaces the local phonebook with the device contents: conf.simBook and the grid are
        /// emptied first, so the rows added by leggiRubricaSim are the only ones. On success the
        /// grid is rebuilt and both phonebook group boxes are enabled. On failure or an exception
        /// both are emptied again, so a partial read never stays visible.
        /// </summary>
        private void btnLeggiTuttaRubrica_Click(object sender, EventArgs e)
        {
            try
            {

                conf.simBook.Clear();
                this.dataGridViewSimEstesa.Rows.Clear();
                this.GroupBoxRubricaEstesa.Enabled = false;
                if (leggiRubricaSim(ref this.ProgressBarSim))
                {
                    conf.buildSimBook(ref this.dataGridViewSimEstesa);
                    EasyUtil.visualizzaMsg(Properties.Resources.SimReadOK, this);
                    this.GroupBoxRubricaEstesa.Enabled = true;
                    this.GroupBoxRubricaEstesaNumeri.Enabled = true;
                    mCom.Serial_Close();
                }
                else
                {
                    conf.simBook.Clear();
                    this.dataGridViewSimEstesa.Rows.Clear();
                    this.simOperationFail(null);
                }
            }
            catch (Exception ex)
            {
                ex.ToString();
                conf.simBook.Clear();
                this.dataGridViewSimEstesa.Rows.Clear();
                this.simOperationFail(null);
            }
        }

        // richiede l'esecuzione della modifica
        // dell'abilitazione delle SIM
        private void comboBoxEnableSimEstesa_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Index 0 locks the phonebook box and index 1 unlocks it; any other index leaves it as
            // it is.
            if (comboBoxEnableSimEstesa.SelectedIndex == 0)
                this.GroupBoxRubricaEstesa.Enabled = false;
            else if (comboBoxEnableSimEstesa.SelectedIndex == 1)
            {
                this.GroupBoxRubricaEstesa.Enabled = true;
            }
        }
        #endregion

        #region Feedback
        private void comboBoxCorrStrEnable_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Index 0 locks the settings box and index 1 unlocks it; other indices change nothing.
            if (comboBoxCorrStrEnable.SelectedIndex == 0) groupBoxCorrStr.Enabled = false;
            else if (comboBoxCorrStrEnable.SelectedIndex == 1) groupBoxCorrStr.Enabled = true;
        }

        /// <summary>
        /// Opens the contact picker with the phone and mail lists and the current CorrStr group;
        /// conf.CorrStr is replaced only when the dialog closes with OK.
        /// </summary>
        private void buttonCorrStrDestinatari_Click(object sender, EventArgs e)
        {
            frmSelezioneContatti form = new frmSelezioneContatti(ref conf.phoneNum, ref conf.mailAdd, conf.CorrStr);
            if (form.ShowDialog() == DialogResult.OK)
            {
                conf.CorrStr = form.alGroup;
            }
        }

        /// <summary>
        /// Index 0 allows editing the value; any other index first forces it to 0, then locks it,
        /// so a locked field always holds 0.
        /// </summary>
        private void comboBoxCorrStrInib_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (comboBoxCorrStrInib.SelectedIndex == 0) numericUpDownCorrStrInib.Enabled = true;
            else
            {
                numericUpDownCorrStrInib.Value = 0;
                numericUpDownCorrStrInib.Enabled = false;
            }
        }
        #endregion

        #region Pool guide routine
        /// <summary>
        /// Turns pool control on at index 1 or off at index 0 by setting both protection and
        /// enabled on the lights calendar timer and the pump period timer. The entries are then
        /// written back into conf.timers and the timer grid is redrawn. The casts throw if those
        /// list positions hold other timer types.
        /// </summary>
        private void comboBoxAbilitaControlloPiscina_SelectedIndexChanged(object sender, EventArgs e)
        {
            clsTimerCalendario cal = (clsTimerCalendario)conf.timers[timer_poolLuci_index];
            clsTimerPeriodo per = (clsTimerPeriodo)conf.timers[timer_poolPompa_index];

            if (comboBoxAbilitaControlloPiscina.SelectedIndex == 0)
            {
                groupBoxControlloPiscina.Enabled = false;

                groupBoxControlloPiscina2.Enabled = false;

                cal.setProtection(false);
                cal.setEnabled(false);

                per.setProtection(false);
                per.setEnabled(false);
            }
            else if (comboBoxAbilitaControlloPiscina.SelectedIndex == 1)
            {
                groupBoxControlloPiscina.Enabled = true;

                groupBoxControlloPiscina2.Enabled = true;

                cal.setProtection(true);
                cal.setEnabled(true);

                per.setProtection(true);
                per.setEnabled(true);
            }
            // RemoveAt followed by Insert at the same index leaves every other entry where it was,
            // so both fixed indices stay valid for the next write.
            conf.timers.RemoveAt(timer_poolLuci_index);
            conf.timers.Insert(timer_poolLuci_index, cal);

            conf.timers.RemoveAt(timer_poolPompa_index);
            conf.timers.Insert(timer_poolPompa_index, per);

            conf.buildDataGridViewTimer(ref this.dataGridViewTimers);
        }

        #region Luci piscina
        /// <summary>
        /// Switches the lights-on time between fixed hour (0) and offset (1) and pulls the
        /// lights-off combo to the same mode. Setting the other combo fires its handler, which sees
        /// matching modes and stops, so there is only one bounce. Example: on set to 0 while off is
        /// 1 sets off to 0, and riservatoCalendarioAlba_Tramonto(false) runs twice, once from each
        /// handler.
        /// </summary>
        private void comboBox_luci_on_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (comboBox_luci_on.SelectedIndex == 0)
            {
                groupBoxOra_luci_on.Enabled = true;
                groupBoxOffset_luci_on.Enabled = false;
                if (comboBox_luci_off.SelectedIndex == 1) comboBox_luci_off.SelectedIndex = 0;
                riservatoCalendarioAlba_Tramonto(false);
            }
            else if (comboBox_luci_on.SelectedIndex == 1)
            {
                groupBoxOra_luci_on.Enabled = false;
                groupBoxOffset_luci_on.Enabled = true;
                if (comboBox_luci_off.SelectedIndex == 0) comboBox_luci_off.SelectedIndex = 1;
                riservatoCalendarioAlba_Tramonto(true);
            }
        }
        /// <summary>
        /// Mirror of the lights-on handler for indices 0 and 1. Index 2 only enables the offset
        /// box: it leaves the lights-on mode and the calendar entry after the lights one unchanged.
        /// </summary>
        private void comboBox_luci_off_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (comboBox_luci_off.SelectedIndex == 0)
            {
                groupBoxOra_luci_off.Enabled = true;
                groupBoxOffset_luci_off.Enabled = false;
                if (comboBox_luci_on.SelectedIndex == 1) comboBox_luci_on.SelectedIndex = 0;
                riservatoCalendarioAlba_Tramonto(false);
            }
            else if (comboBox_luci_off.SelectedIndex == 1)
            {
                groupBoxOra_luci_off.Enabled = false;
                groupBoxOffset_luci_off.Enabled = true;
                if (comboBox_luci_on.SelectedIndex == 0) comboBox_luci_on.SelectedIndex = 1;
                riservatoCalendarioAlba_Tramonto(true);
            }
            else if (comboBox_luci_off.SelectedIndex == 2)
            {
                groupBoxOra_luci_off.Enabled = false;
                groupBoxOffset_luci_off.Enabled = true;
            }
        }
        #endregion

        #region Pompe piscina
        /// <summary>
        /// Fills the read-only start times after the first one by spreading the starts 24/n hours
        /// apart and wrapping at 24. Example: first start 20:05 with 3 starts gives "4:5" and
        /// "12:5", with the minutes written unpadded. Unused boxes are blanked; any count outside 1
        /// to 4 leaves them untouched.
        /// </summary>
        private void updateOrariAccensionePompe()
        {
            decimal hh = this.numericUpDownOraPrimaAccensionePompaPiscina.Value;
            string mm = this.numericUpDownMinutiPrimaAccensionePompaPiscina.Value.ToString();

            if (numericUpDownAccensioniPompaPiscina.Value == 1)
            {
                this.textBoxOrarioAccesoPiscina2.Text = "";
                this.textBoxOrarioAccesoPiscina3.Text = "";
                this.textBoxOrarioAccesoPiscina4.Text = "";
            }
            else if (numericUpDownAccensioniPompaPiscina.Value == 2)
            {
                this.textBoxOrarioAccesoPiscina2.Text = ((hh + 12) % 24).ToString() + ":" + mm;
                this.textBoxOrarioAccesoPiscina3.Text = "";
                this.textBoxOrarioAccesoPiscina4.Text = "";
            }
            else if (numericUpDownAccensioniPompaPiscina.Value == 3)
            {
                this.textBoxOrarioAccesoPiscina2.Text = ((hh + 8) % 24).ToString() + ":" + mm;
                this.textBoxOrarioAccesoPiscina3.Text = ((hh + 16) % 24).ToString() + ":" + mm;
                this.textBoxOrarioAccesoPiscina4.Text = "";
            }
            else if (numericUpDownAccensioniPompaPiscina.Value == 4)
            {
                this.textBoxOrarioAccesoPiscina2.Text = ((hh + 6) % 24).ToString() + ":" + mm;
                this.textBoxOrarioAccesoPiscina3.Text = ((hh + 12) % 24).ToString() + ":" + mm;
                this.textBoxOrarioAccesoPiscina4.Text = ((hh + 18) % 24).ToString() + ":" + mm;
            }
        }
        /// <summary>
        /// Each value is clamped before the limit is lowered, so no spinner is left holding a value
        /// above its new maximum.
        /// </summary>
        private void setMaxOrePompa(int val)
        {
            // controllo limiti max
            if (numericUpDownOreAccensionePiscina1.Value > val) numericUpDownOreAccensionePiscina1.Value = val;
            this.numericUpDownOreAccensionePiscina1.Maximum = val;

            if (numericUpDownOreAccensionePiscina2.Value > val) numericUpDownOreAccensionePiscina2.Value = val;
            this.numericUpDownOreAccensionePiscina2.Maximum = val;

            if (numericUpDownOreAccensionePiscina3.Value > val) numericUpDownOreAccensionePiscina3.Value = val;
            this.numericUpDownOreAccensionePiscina3.Maximum = val;

            if (numericUpDownOreAccensionePiscina4.Value > val) numericUpDownOreAccensionePiscina4.Value = val;
            this.numericUpDownOreAccensionePiscina4.Maximum = val;

            if (numericUpDownOreAccensionePiscina5.Value > val) numericUpDownOreAccensionePiscina5.Value = val;
            this.numericUpDownOreAccensionePiscina5.Maximum = val;
        }
        /// <summary>
        /// Recomputes the start times, then caps each run length at 24 divided by the number of
        /// starts (24, 12, 8 or 6). A run of the maximum length then ends when the next start
        /// comes. Counts outside 1 to 4 keep the previous caps.
        /// </summary>
        private void numericUpDownAccensioniPompaPiscina_ValueChanged(object sender, EventArgs e)
        {
            this.updateOrariAccensionePompe();
            int val = (int)this.numericUpDownAccensioniPompaPiscina.Value;
            switch (val)
            {
                case 1:
                    setMaxOrePompa(24);
                    break;
                case 2:
                    setMaxOrePompa(12);
                    break;
                case 3:
                    setMaxOrePompa(8);
                    break;
                case 4:
                    setMaxOrePompa(6);
                    break;
            }

        }
        /// <summary>
        /// A new first-start hour shifts all later start times, so they are recomputed.
        /// </summary>
        private void numericUpDownOraPrimaAccensionePompaPiscina_ValueChanged(object sender, EventArgs e)
        {
            this.updateOrariAccensionePompe();
        }
        /// <summary>
        /// The minutes are copied unchanged to every later start, so they are refreshed here too.
        /// </summary>
        private void numericUpDownMinutiPrimaAccensionePompaPiscina_ValueChanged(object sender, EventArgs e)
        {
            this.updateOrariAccensionePompe();
        }
        /// <summary>
        /// Shows the chosen scale in the label and caps both start and stop current at 20 for index
        /// 0 or 30 for index 1; other indices keep the current caps.
        /// </summary>
        private void comboBoxScalaPiscina_SelectedIndexChanged(object sender, EventArgs e)
        {
            this.labelScalaPiscina.Text = this.comboBoxScalaPiscina.SelectedItem.ToString();
            if (this.comboBoxScalaPiscina.SelectedIndex == 0)
            {
                this.numericUpDownStartScalaAmperePiscina.Maximum = 20;
                this.numericUpDownStopScalaAmperePiscina.Maximum = 20;
            }
            else if (this.comboBoxScalaPiscina.SelectedIndex == 1)
            {
                this.numericUpDownStartScalaAmperePiscina.Maximum = 30;
                this.numericUpDownStopScalaAmperePiscina.Maximum = 30;
            }
        }
        #endregion
        #region Lettura temperatura
        /// <summary>
        /// Replaces the unit in brackets in label1095 while keeping the text before it. Example:
        /// "Temperatura (°C)" splits into "Temperatura ", "°C" and "", so selecting "°F" gives
        /// "Temperatura (°F)". If the label has no bracket, its whole text is kept and the unit is
        /// appended.
        /// </summary>
        private void comboBoxScalaGradiPiscina_SelectedIndexChanged(object sender, EventArgs e)
        {
            this.labelScalaGradiPiscina.Text = this.comboBoxScalaGradiPiscina.SelectedItem.ToString();
            string[] tx = label1095.Text.Split('(', ')');
            label1095.Text = tx[0] + "(" + this.comboBoxScalaGradiPiscina.SelectedItem.ToString() + ")";
        }
        #endregion
        /// <summary>
        /// Sets protection and enabled on the calendar timer stored right after the lights calendar
        /// entry, writes it back at the same index and redraws the timer grid. The cast throws if
        /// that entry is not a calendar timer.
        /// </summary>
        private void riservatoCalendarioAlba_Tramonto(bool b)
        {
            clsTimerCalendario cal;

            cal = (clsTimerCalendario)conf.timers[timer_poolLuci_index + 1];
            cal.setProtection(b);
            cal.setEnabled(b);

            conf.timers.RemoveAt(timer_poolLuci_index + 1);
            conf.timers.Insert(timer_poolLuci_index + 1, cal);

            conf.buildDataGridViewTimer(ref this.dataGridViewTimers);
        }
        #endregion

        #region NTP
        private void ComboBoxClockSync_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Index 0 locks the NTP settings box and index 1 unlocks it; other indices change
            // nothing.
            if (ComboBoxClockSync.SelectedIndex == 0) groupBoxSincronizzaNTP.Enabled = false;
            else if (ComboBoxClockSync.SelectedIndex == 1) groupBoxSincronizzaNTP.Enabled = true;
        }

        /// <summary>
        /// Copies the PC clock into the date and time spinners, storing the year as an offset from
        /// 2000, e.g. 2024 becomes 24.
        /// </summary>
        private void ButtonAggiornaDataOra_Click(object sender, EventArgs e)
        {
            DateTime now = DateTime.Now;
            NumUpDownDay.Value = now.Day;
            NumUpDownYear.Value = now.Year - 2000;
            NumUpDownMonth.Value = now.Month;
            NumUpDownHour.Value = now.Hour;
            NumUpDownMinute.Value = now.Minute;
            NumUpDownSecond.Value = now.Second;
        }
        #endregion

        #region Configurazione Coordinate
        private void comboBoxInserireCoord_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Index 0 locks the coordinate fields and index 1 unlocks them; other indices change
            // nothing.
            if (comboBoxInserireCoord.SelectedIndex == 0) groupBoxCoordinate.Enabled = false;
            else if (comboBoxInserireCoord.SelectedIndex == 1) groupBoxCoordinate.Enabled = true;
        }
        #endregion

        #region Fare in modo che il comando prenda il sopravvento
        /// <summary>
        /// When ref_combo has any selection above 0, combo1 and combo2 are reset to 0 and locked.
        /// The message appears only if one of them held a non-zero choice, so nothing is shown when
        /// there is nothing to override. Index 0, or no selection (-1), unlocks both without
        /// changing what they show.
        /// </summary>
        private void actionTakeOver(ref ComboBox combo1, ref ComboBox combo2, ref ComboBox ref_combo)
        {
            if (ref_combo.SelectedIndex >= 1)
            {
                if ((combo1.SelectedIndex > 0) | (combo2.SelectedIndex > 0)) EasyUtil.visualizzaMsg(Properties.Resources.CommandTakeOver, this);
                combo1.SelectedIndex = 0;
                combo1.Enabled = false;
                combo2.SelectedIndex = 0;
                combo2.Enabled = false;
            }
            else
            {
                combo1.Enabled = true;
                combo2.Enabled = true;
            }
        }
        #endregion

        #region Funzioni vecchie
        /// <summary>
        /// Spreads this spinner's value to every command time of list 1.
        /// </summary>
        private void numericUpDownTempoComandoOUT1_ValueChanged(object sender, EventArgs e)
        {
            setTempoComando(((NumericUpDown)sender).Value, 1);

        }

        /// <summary>
        /// Spreads this spinner's value to every command time of list 2.
        /// </summary>
        private void numericUpDownTempoComandoOUT2_ValueChanged(object sender, EventArgs e)
        {
            setTempoComando(((NumericUpDown)sender).Value, 2);

        }

        /// <summary>
        /// Copies one command time into every per-alarm command-time spinner of list 1 or 2 and
        /// stores it in conf.timeout1 or conf.timeout2; any other lista value does nothing. A value
        /// outside a target spinner's Minimum to Maximum range makes NumericUpDown throw
        /// ArgumentOutOfRangeException. The spinners set before that keep the new value, and the
        /// conf field is not written.
        /// </summary>
        private void setTempoComando(decimal val, int lista)
        {
            if (lista == 1)
            {
                numericUpDownDigIn1TempoComandoAl.Value = val;
                numericUpDownDigIn2TempoComandoAl.Value = val;
                numericUpDownDigIn3TempoComandoAl.Value = val;
                numericUpDownDigIn4TempoComandoAl.Value = val;
                numericUpDownInAn1ComandoTimerAlHigh.Value = val;
                numericUpDownInAn1ComandoTimerAlLow.Value = val;
                numericUpDownInAn1ComandoTimerAlMax.Value = val;
                numericUpDownInAn1ComandoTimerAlMin.Value = val;
                numericUpDownInAn2ComandoTimerAlHigh.Value = val;
                numericUpDownInAn2ComandoTimerAlLow.Value = val;
                numericUpDownInAn2ComandoTimerAlMax.Value = val;
                numericUpDownInAn2ComandoTimerAlMin.Value = val;
                numericUpDownCont1TempoComandoAl.Value = val;
                numericUpDownCont2TempoComandoAl.Value = val;
                numericUpDownCont3TempoComandoAl.Value = val;
                numericUpDownCont4TempoComandoAl.Value = val;
                numericUpDownTot1TempoComandoAl.Value = val;
                numericUpDownTot2TempoComandoAl.Value = val;
                numericUpDownTot3TempoComandoAl.Value = val;
                numericUpDownTot4TempoComandoAl.Value = val;
                numericUpDownBlackoutTempoComandoAl.Value = val;
                numericUpDownDelta1TempoComandoAl.Value = val;
                numericUpDownDelta2TempoComandoAl.Value = val;
                numericUpDownDelta3TempoComandoAl.Value = val;
                numericUpDownDelta4TempoComandoAl.Value = val;
                numericUpDownLeak1TempoComando.Value = val;
                numericUpDownLeak2TempoComando.Value = val;
                numericUpDownLeak3TempoComando.Value = val;
                numericUpDownLeak4TempoComando.Value = val;
                numericUpDownHours1TempoComandoAl.Value = val;
                numericUpDownHours2TempoComandoAl.Value = val;
                numericUpDownHours3TempoComandoAl.Value = val;
                numericUpDownHours4TempoComandoAl.Value = val;
                numericUpDownRingCommand1Time.Value = val;
                NumUpDownTempoFastOut1.Value = val;
                numericUpDownTempoComandoTcomfort1.Value = val;
                numericUpDownTMaxTempoComando1Caldaia.Value = val;
                numericUpDownTMinTempoComando1Caldaia.Value = val;
                numericUpDownCorrStrComTime1.Value = val;
                // The configuration value is written last, only after every list 1 spinner has
                // accepted the value.
                conf.timeout1 = val;

                return;
            }
            if (lista == 2)
            {
                numericUpDownDigIn1TempoComando2Al.Value = val;
                numericUpDownDigIn2TempoComando2Al.Value = val;
                numericUpDownDigIn3TempoComando2Al.Value = val;
                numericUpDownDigIn4TempoComando2Al.Value = val;
                numericUpDownInAn1ComandoTimer2AlHigh.Value = val;
                numericUpDownInAn1ComandoTimer2AlLow.Value = val;
                numericUpDownInAn1ComandoTimer2AlMax.Value = val;
                numericUpDownInAn1ComandoTimer2AlMin.Value = val;
                numericUpDownInAn2ComandoTimer2AlHigh.Value = val;
                numericUpDownInAn2ComandoTimer2AlLow.Value = val;
                numericUpDownInAn2ComandoTimer2AlMax.Value = val;
                numericUpDownInAn2ComandoTimer2AlMin.Value = val;
                numericUpDownCont1TempoComando2Al.Value = val;
                numericUpDownCont2TempoComando2Al.Value = val;
                numericUpDownCont3TempoComando2Al.Value = val;
                numericUpDownCont4TempoComando2Al.Value = val;
                numericUpDownTot1TempoComando2Al.Value = val;
                numericUpDownTot2TempoComando2Al.Value = val;
                numericUpDownTot3TempoComando2Al.Value = val;
                numericUpDownTot4TempoComando2Al.Value = val;
                numericUpDownBlackoutTempoComando2Al.Value = val;
                numericUpDownDelta1TempoComando2Al.Value = val;
                numericUpDownDelta2TempoComando2Al.Value = val;
                numericUpDownDelta3TempoComando2Al.Value = val;
                numericUpDownDelta4TempoComando2Al.Value = val;
                numericUpDownLeak1TempoComando2.Value = val;
                numericUpDownLeak2TempoComando2.Value = val;
                numericUpDownLeak3TempoComando2.Value = val;
                numericUpDownLeak4TempoComando2.Value = val;
                numericUpDownHours1TempoComando2Al.Value = val;
                numericUpDownHours2TempoComando2Al.Value = val;
                numericUpDownHours3TempoComando2Al.Value = val;
                numericUpDownHours4TempoComando2Al.Value = val;
                numericUpDownRingCommand2Time.Value = val;
                NumUpDownTempoFastOut2.Value = val;
                numericUpDownTempoComandoTcomfort2.Value = val;
                numericUpDownTMaxTempoComando2Caldaia.Value = val;
                numericUpDownTMinTempoComando2Caldaia.Value = val;
                numericUpDownCorrStrComTime2.Value = val;
                // Same rule for list 2: conf.timeout2 changes only after all list 2 spinners have
                // taken the value.
                conf.timeout2 = val;
                return;
            }
        }
        #endregion

    }
}
