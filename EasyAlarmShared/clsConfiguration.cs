using System;
using System.Collections.Generic;
using System.Drawing;
using System.Globalization;
using System.IO;
using System.Windows.Forms;
using System.Xml;
#if EASY_ALRIVAN
using Easy_AlriVan.DataTypes;
#else
using Easy_MyAlarm2.DataTypes;
#endif

#if EASY_ALRIVAN
namespace Easy_AlriVan
#else
namespace Easy_MyAlarm2
#endif
{
    /// <summary>
    /// Configurazione che non sta nei controlli del wizard: rubriche (telefoni, e-mail, SIM), gruppi di destinatari
    /// degli allarmi, timer, variabili del logger, letture Modbus, liste di azioni e comandi (dal file parametri).
    /// I campi sono pubblici perche' il wizard li passa per riferimento.
    /// </summary>
    public class clsConfiguration
    {
        /// <summary>Posizioni della rubrica del dispositivo per telefoni e e-mail (e letture Modbus).</summary>
        public const int MAX_CONTATTI = 20;

        private Form owner;

        public List<Contact> phoneNum = new List<Contact>();
        public List<Contact> mailAdd = new List<Contact>();
        public List<Contact> simBook = new List<Contact>();
        public List<iTimer> timers = new List<iTimer>();
        public List<Variable> ListaVariabili = new List<Variable>();
        public List<LetturaModbus> readModbus = new List<LetturaModbus>();

        // azioni sulle uscite 1 e 2, azioni varie, comandi veloci: la voce 0 e' "nessuna azione", codice 0
        public List<Azione> azioniOut1 = new List<Azione>();
        public List<Azione> azioniOut2 = new List<Azione>();
        public List<Azione> azioniMisc = new List<Azione>();
        public List<Azione> comandiVeloci = new List<Azione>();

        // tempi dei comandi temporizzati delle uscite 1 e 2
        public decimal timeout1 = 1, timeout2 = 1;

        // gruppi dei destinatari degli allarmi (OR dei gruppi dei contatti)
        public uint AnIn1High, AnIn1Low, AnIn1Max, AnIn1Min;
        public uint AnIn2High, AnIn2Low, AnIn2Max, AnIn2Min;
        public uint DigIn1, DigIn2, DigIn3, DigIn4;
        public uint Cont1, Cont2, Cont3, Cont4;
        public uint Tot1, Tot2, Tot3, Tot4;
        public uint Delta1, Delta2, Delta3, Delta4;
        public uint Leak1, Leak2, Leak3, Leak4;
        public uint Hours1, Hours2, Hours3, Hours4;
        public uint Blackout, TempMax, TempMin, LogDest, CorrStr;

        // byte del logger per ogni campionamento (file parametri)
        private int logBytes;

        public clsConfiguration(Form owner)
        {
            this.owner = owner;
        }

        #region timer

        /// <summary>
        /// nPer timer periodici poi nCal a calendario, tutti spenti, dal 2020 al 2099. Il timer 0 e' quello del
        /// logger: protetto, non si modifica dalla tabella dei timer.
        /// </summary>
        public void initializeTimers(int nPer, int nCal)
        {
            timers.Clear();
            uint inizio = (uint)EasyUtil.DateTimeToUnixTimestamp(new DateTime(2020, 1, 1));
            uint fine = (uint)EasyUtil.DateTimeToUnixTimestamp(new DateTime(2099, 12, 31, 23, 59, 0));
            for (int i = 0; i < nPer + nCal; i++)
            {
                string label = Properties.Resources.timerStr + "_" + (i + 1).ToString();
                if (i < nPer)
                {
                    clsTimerPeriodo t = new clsTimerPeriodo(label);
                    t.start = inizio;
                    t.stop = fine;
                    t.setProtection(i == 0);
                    timers.Add(t);
                }
                else
                {
                    clsTimerCalendario t = new clsTimerCalendario(label);
                    t.start = inizio;
                    t.stop = fine;
                    timers.Add(t);
                }
            }
        }

        /// <summary>Una riga per timer, nell'ordine della lista: nome, tipo, inizio, abilitato.</summary>
        public void buildDataGridViewTimer(ref DataGridView grid)
        {
            grid.Rows.Clear();
            foreach (iTimer t in timers)
            {
                bool periodico = t.getTimerType() == 0;
                uint inizio = periodico ? ((clsTimerPeriodo)t).start : ((clsTimerCalendario)t).start;
                bool abilitato = periodico ? ((clsTimerPeriodo)t).enabled : ((clsTimerCalendario)t).enabled;
                grid.Rows.Add(t.getlabel(), periodico ? Properties.Resources.timerPeriodico : Properties.Resources.timerCalendario,
                    EasyUtil.UnixTimestampToDateTime(inizio).ToString("g"), abilitato);
            }
        }

        /// <summary>Inverte l'abilitazione dei timer nelle righe date.</summary>
        public void changeEn(int[] righe)
        {
            foreach (int r in righe)
            {
                if (r < 0 || r >= timers.Count) continue;
                if (timers[r] is clsTimerPeriodo p) p.setEnabled(!p.enabled);
                else if (timers[r] is clsTimerCalendario c) c.setEnabled(!c.enabled);
            }
        }

        #endregion

        #region contatti

        /// <summary>Una riga per contatto: numero, contatto, tipo, gruppo.</summary>
        public void buildDataGridViewContatti(DataGridView grid, List<Contact> lista)
        {
            grid.Rows.Clear();
            for (int i = 0; i < lista.Count; i++)
            {
                grid.Rows.Add((i + 1).ToString(), lista[i].contatto, "", "0x" + lista[i].group.ToString("X"));
            }
        }

        /// <summary>Nuovo contatto (al massimo MAX_CONTATTI) dal dialogo: numero o indirizzo e gruppo.</summary>
        public void addContact(List<Contact> lista, bool telefono)
        {
            if (lista.Count >= MAX_CONTATTI) return;
            Contact c = new Contact();
            c.group = 1;
            if (dialogoContatto(c, telefono)) lista.Add(c);
        }

        public void editContact(List<Contact> lista, int indice, bool telefono)
        {
            if (indice >= 0 && indice < lista.Count) dialogoContatto(lista[indice], telefono);
        }

        /// <summary>Cancella le righe date (in ordine crescente), dall'ultima.</summary>
        public void delContact(List<Contact> lista, int[] righe)
        {
            for (int i = righe.Length - 1; i >= 0; i--)
            {
                if (righe[i] >= 0 && righe[i] < lista.Count) lista.RemoveAt(righe[i]);
            }
        }

        // contatto (20 caratteri per un telefono, 48 per un indirizzo) e gruppo 1..32 (bit del gruppo)
        private bool dialogoContatto(Contact c, bool telefono)
        {
            using (Form f = new Form())
            {
                f.Text = Properties.Resources.Contatto;
                f.FormBorderStyle = FormBorderStyle.FixedDialog;
                f.StartPosition = FormStartPosition.CenterParent;
                f.MaximizeBox = false;
                f.MinimizeBox = false;
                f.ClientSize = new Size(340, 110);
                Label lblContatto = new Label();
                lblContatto.Text = Properties.Resources.Contatto;
                lblContatto.SetBounds(10, 14, 90, 20);
                TextBox txtContatto = new TextBox();
                txtContatto.Name = "txtContatto";
                txtContatto.MaxLength = telefono ? 20 : 48;
                txtContatto.Text = c.contatto;
                txtContatto.SetBounds(105, 10, 225, 20);
                Label lblGruppo = new Label();
                lblGruppo.Text = Properties.Resources.Gruppo;
                lblGruppo.SetBounds(10, 44, 90, 20);
                NumericUpDown numGruppo = new NumericUpDown();
                numGruppo.Name = "numGruppo";
                numGruppo.Minimum = 1;
                numGruppo.Maximum = 32;
                int bit = 1;
                while (bit < 32 && (c.group & (1u << (bit - 1))) == 0) bit++;
                numGruppo.Value = bit;
                numGruppo.SetBounds(105, 40, 60, 20);
                Button btnOK = new Button();
                btnOK.Text = "OK";
                btnOK.DialogResult = DialogResult.OK;
                btnOK.SetBounds(170, 75, 75, 25);
                Button btnAnnulla = new Button();
                btnAnnulla.Text = "Cancel";
                btnAnnulla.DialogResult = DialogResult.Cancel;
                btnAnnulla.SetBounds(255, 75, 75, 25);
                f.Controls.AddRange(new Control[] { lblContatto, txtContatto, lblGruppo, numGruppo, btnOK, btnAnnulla });
                f.AcceptButton = btnOK;
                f.CancelButton = btnAnnulla;
                if (f.ShowDialog(owner) != DialogResult.OK || txtContatto.Text.Trim() == "") return false;
                c.contatto = txtContatto.Text.Trim();
                if ((int)numGruppo.Value != bit || c.group == 0) c.group = 1u << ((int)numGruppo.Value - 1);
                return true;
            }
        }

        #endregion

        #region rubrica SIM

        /// <summary>Una riga per numero della SIM: posizione (int), numero, riservato.</summary>
        public void buildSimBook(ref DataGridView grid)
        {
            grid.Rows.Clear();
            foreach (Contact c in simBook) grid.Rows.Add(c.indice, c.contatto, c.reserved);
        }

        /// <summary>La prima posizione libera della SIM, da 1.</summary>
        public int SimGetFirstFreeIndex()
        {
            int i = 1;
            while (simBook.Exists(c => c.indice == i)) i++;
            return i;
        }

        /// <summary>True se il numero non e' ancora nella rubrica della SIM.</summary>
        public bool checkNumeroDoppio(Contact nuovo)
        {
            return !simBook.Exists(c => c.contatto == nuovo.contatto);
        }

        #endregion

        #region logger

        /// <summary>
        /// Variabili del logger dal file parametri (&lt;variabili&gt;&lt;var label bytes en it res/&gt;): il nome e' quello
        /// della lingua, o la risorsa res (nomi che il wizard confronta con le sue risorse); poi la tabella.
        /// </summary>
        public void buildLogVarList(DataGridView grid, string xmlPath, string cult)
        {
            ListaVariabili.Clear();
            XmlDocument doc = parametri(xmlPath);
            logBytes = int.Parse(doc.DocumentElement.GetAttribute("logBytes"), CultureInfo.InvariantCulture);
            foreach (XmlElement e in doc.DocumentElement.SelectNodes("variabili/var"))
            {
                Variable v = new Variable();
                v.label = e.GetAttribute("label");
                v.bytes = int.Parse(e.GetAttribute("bytes"), CultureInfo.InvariantCulture);
                v.nome = e.HasAttribute("res") ? Properties.Resources.ResourceManager.GetString(e.GetAttribute("res")) : nome(e, cult);
                ListaVariabili.Add(v);
            }
            buildDataGridViewLogVariabili(grid, ListaVariabili, readModbus);
        }

        /// <summary>Le variabili, poi le letture Modbus: nome, abilitata, modo, byte.</summary>
        public void buildDataGridViewLogVariabili(DataGridView grid, List<Variable> variabili, List<LetturaModbus> letture)
        {
            grid.Rows.Clear();
            object modo = null;
            if (grid.Columns.Count > 2 && grid.Columns[2] is DataGridViewComboBoxColumn cmb && cmb.Items.Count > 0) modo = cmb.Items[0];
            foreach (Variable v in variabili) grid.Rows.Add(v.nome, v.enable, modo, v.bytes.ToString());
            foreach (LetturaModbus l in letture) grid.Rows.Add(l.tag, l.enLog, modo, l.bytes.ToString());
        }

        /// <summary>Le spunte della tabella nelle variabili (e nelle letture Modbus che seguono).</summary>
        public void sincronizzaLog(DataGridView grid)
        {
            for (int i = 0; i < grid.Rows.Count; i++)
            {
                bool en = grid.Rows[i].Cells[1].Value is bool b && b;
                if (i < ListaVariabili.Count) ListaVariabili[i].enable = en;
                else if (i - ListaVariabili.Count < readModbus.Count) readModbus[i - ListaVariabili.Count].enLog = en;
            }
        }

        public void setLogListaVariabili(string nome, bool en)
        {
            foreach (Variable v in ListaVariabili)
            {
                if (v.nome == nome) v.enable = en;
            }
        }

        /// <summary>True quando i byte delle variabili abilitate superano quelli di un campionamento del logger.</summary>
        public bool notEnoughLogSpace()
        {
            int n = 0;
            foreach (Variable v in ListaVariabili) if (v.enable) n += v.bytes;
            foreach (LetturaModbus l in readModbus) if (l.enLog) n += l.bytes;
            return n > logBytes;
        }

        #endregion

        #region azioni e comandi

        /// <summary>Comandi veloci dal file parametri: &lt;comandi&gt;&lt;cmd code timed en it/&gt;.</summary>
        public void buildCommandList(string xmlPath, string cult)
        {
            XmlDocument doc = parametri(xmlPath);
            leggiAzioni(doc.DocumentElement.SelectNodes("comandi/cmd"), comandiVeloci, cult);
        }

        /// <summary>Azioni delle uscite 1 e 2 e varie: &lt;azioni lista="out1|out2|misc"&gt;&lt;azione code timed en it/&gt;.</summary>
        public void buildActionList(string xmlPath, string cult)
        {
            XmlDocument doc = parametri(xmlPath);
            leggiAzioni(doc.DocumentElement.SelectNodes("azioni[@lista='out1']/azione"), azioniOut1, cult);
            leggiAzioni(doc.DocumentElement.SelectNodes("azioni[@lista='out2']/azione"), azioniOut2, cult);
            leggiAzioni(doc.DocumentElement.SelectNodes("azioni[@lista='misc']/azione"), azioniMisc, cult);
        }

        private void leggiAzioni(XmlNodeList nodi, List<Azione> lista, string cult)
        {
            lista.Clear();
            foreach (XmlElement e in nodi)
            {
                Azione a = new Azione();
                a.nome = nome(e, cult);
                a.codice = Convert.ToUInt32(e.GetAttribute("code"), 16);
                a.temporizzata = e.GetAttribute("timed") == "1";
                lista.Add(a);
            }
        }

        /// <summary>I nomi della lista nella combo, selezionata la voce 0.</summary>
        public void insertCommand(ref ComboBox c, ref List<Azione> lista)
        {
            c.Items.Clear();
            foreach (Azione a in lista) c.Items.Add(a.nome);
            if (c.Items.Count > 0) c.SelectedIndex = 0;
        }

        /// <summary>Il campo del tempo e' attivo solo per un'azione temporizzata.</summary>
        public void checkTimedCommand(ref ComboBox c, ref NumericUpDown tempo, ref List<Azione> lista)
        {
            tempo.Enabled = c.SelectedIndex > 0 && c.SelectedIndex < lista.Count && lista[c.SelectedIndex].temporizzata;
        }

        /// <summary>Codice della voce scelta (0 per la voce 0): i codici delle tre liste stanno in bit diversi e si mettono in OR.</summary>
        public uint getActionCode(ref ComboBox c, ref List<Azione> lista, bool normalmenteAperto)
        {
            if (c.SelectedIndex <= 0 || c.SelectedIndex >= lista.Count) return 0;
            return lista[c.SelectedIndex].codice;
        }

        /// <summary>Sceglie nella combo la voce della lista il cui codice e' nella parte di codice di questa lista (altrimenti la 0).</summary>
        public void findActionCode(ref ComboBox c, uint codice, bool normalmenteAperto, ref List<Azione> lista)
        {
            uint maschera = 0;
            foreach (Azione a in lista) maschera |= a.codice;
            int scelta = 0;
            for (int i = 1; i < lista.Count && i < c.Items.Count; i++)
            {
                if (lista[i].codice != 0 && lista[i].codice == (codice & maschera)) { scelta = i; break; }
            }
            if (c.Items.Count > 0) c.SelectedIndex = scelta;
        }

        #endregion

        #region letture Modbus (Z-GPRS2)

        /// <summary>Elenco dei moduli (una riga ciascuno); il risultato non e' usato, un file mancante non e' un errore.</summary>
        public List<string> caricaModuli(string path)
        {
            List<string> moduli = new List<string>();
            try
            {
                foreach (string r in File.ReadAllLines(path)) if (r.Trim() != "") moduli.Add(r.Trim());
            }
            catch (Exception) { }
            return moduli;
        }

        /// <summary>Una riga per lettura: porta, tag, indirizzo, tipo richiesta, registro, tipo dato, swap, tempo, log.</summary>
        public void buildDataGridViewReadModbus(DataGridView grid, List<LetturaModbus> lista)
        {
            grid.Rows.Clear();
            foreach (LetturaModbus l in lista)
                grid.Rows.Add(l.uart, l.tag, l.address, l.tipoRichiesta, l.register, l.tipoDato, l.swap == 1, l.polltime, l.enLog);
        }

        public void addReadModbus(List<LetturaModbus> lista)
        {
            if (lista.Count >= MAX_CONTATTI) return;
            LetturaModbus l = new LetturaModbus();
            l.polltime = 60;
            if (dialogoLetturaModbus(l)) lista.Add(l);
        }

        public void editReadModbus(List<LetturaModbus> lista, int indice)
        {
            if (indice >= 0 && indice < lista.Count) dialogoLetturaModbus(lista[indice]);
        }

        public void delReadModbus(List<LetturaModbus> lista, int[] righe)
        {
            for (int i = righe.Length - 1; i >= 0; i--)
            {
                if (righe[i] >= 0 && righe[i] < lista.Count) lista.RemoveAt(righe[i]);
            }
        }

        // un campo per ogni valore della lettura
        private bool dialogoLetturaModbus(LetturaModbus l)
        {
            string[] nomi = { "tag", "uart", "address", "register", "tipoRichiesta", "tipoDato", "swap", "polltime" };
            int[] valori = { 0, l.uart, l.address, l.register, l.tipoRichiesta, l.tipoDato, l.swap, l.polltime };
            int[] massimi = { 0, 255, 255, 65535, 255, 15, 1, 65535 };
            using (Form f = new Form())
            {
                f.Text = "Modbus";
                f.FormBorderStyle = FormBorderStyle.FixedDialog;
                f.StartPosition = FormStartPosition.CenterParent;
                f.ClientSize = new Size(300, 30 * nomi.Length + 50);
                TextBox txtTag = new TextBox();
                NumericUpDown[] num = new NumericUpDown[nomi.Length];
                for (int i = 0; i < nomi.Length; i++)
                {
                    Label lbl = new Label();
                    lbl.Text = nomi[i];
                    lbl.SetBounds(10, 14 + 30 * i, 100, 20);
                    f.Controls.Add(lbl);
                    if (i == 0)
                    {
                        txtTag.Text = l.tag;
                        txtTag.MaxLength = 16;
                        txtTag.SetBounds(115, 10, 175, 20);
                        f.Controls.Add(txtTag);
                        continue;
                    }
                    num[i] = new NumericUpDown();
                    num[i].Maximum = massimi[i];
                    num[i].Value = Math.Min(Math.Max(valori[i], 0), massimi[i]);
                    num[i].SetBounds(115, 10 + 30 * i, 100, 20);
                    f.Controls.Add(num[i]);
                }
                Button btnOK = new Button();
                btnOK.Text = "OK";
                btnOK.DialogResult = DialogResult.OK;
                btnOK.SetBounds(130, 30 * nomi.Length + 15, 75, 25);
                Button btnAnnulla = new Button();
                btnAnnulla.Text = "Cancel";
                btnAnnulla.DialogResult = DialogResult.Cancel;
                btnAnnulla.SetBounds(215, 30 * nomi.Length + 15, 75, 25);
                f.Controls.AddRange(new Control[] { btnOK, btnAnnulla });
                f.AcceptButton = btnOK;
                f.CancelButton = btnAnnulla;
                if (f.ShowDialog(owner) != DialogResult.OK) return false;
                l.tag = txtTag.Text;
                l.uart = (int)num[1].Value;
                l.address = (int)num[2].Value;
                l.register = (int)num[3].Value;
                l.tipoRichiesta = (int)num[4].Value;
                l.tipoDato = (int)num[5].Value;
                l.swap = (int)num[6].Value;
                l.polltime = (int)num[7].Value;
                l.setBytes();
                return true;
            }
        }

        #endregion

        #region file di configurazione

        /// <summary>Rubriche telefoni e e-mail: Rubrica/Telefono1..n e Rubrica/Mail1..n (contatto, gruppo), con il numero in Rubrica/Totali.</summary>
        public bool saveXmlContatti(clsXml xml)
        {
            try
            {
                salvaContatti(xml, "Telefono", phoneNum);
                salvaContatti(xml, "Mail", mailAdd);
                return true;
            }
            catch (Exception) { return false; }
        }

        public bool readXmlContatti(clsXml xml)
        {
            try
            {
                if (!xml.esisteSezione("Rubrica")) return false;
                leggiContatti(xml, "Telefono", phoneNum);
                leggiContatti(xml, "Mail", mailAdd);
                return true;
            }
            catch (Exception) { return false; }
        }

        private void salvaContatti(clsXml xml, string tipo, List<Contact> lista)
        {
            xml.xmlWrite("Rubrica", "Totali", tipo, lista.Count.ToString(), true);
            for (int i = 0; i < lista.Count; i++)
            {
                xml.xmlWrite("Rubrica", tipo + (i + 1), "contatto", lista[i].contatto, true);
                xml.xmlWrite("Rubrica", tipo + (i + 1), "gruppo", lista[i].group.ToString(), true);
            }
        }

        private void leggiContatti(clsXml xml, string tipo, List<Contact> lista)
        {
            lista.Clear();
            int n = int.Parse(xml.xmlRead("Rubrica", "Totali", tipo));
            for (int i = 0; i < n && i < MAX_CONTATTI; i++)
            {
                Contact c = new Contact();
                c.contatto = xml.xmlRead("Rubrica", tipo + (i + 1), "contatto");
                c.group = uint.Parse(xml.xmlRead("Rubrica", tipo + (i + 1), "gruppo"));
                lista.Add(c);
            }
        }

        /// <summary>Abilitazioni del logger: LogVariabili/&lt;etichetta&gt;/abilitata (le letture Modbus in LetturaModbus).</summary>
        public bool saveXmlVarLog(clsXml xml)
        {
            try
            {
                xml.xmlWrite("LogVariabili", "Totali", "variabili", ListaVariabili.Count.ToString(), true);
                foreach (Variable v in ListaVariabili) xml.xmlWrite("LogVariabili", v.label, "abilitata", v.enable ? "1" : "0", true);
                return true;
            }
            catch (Exception) { return false; }
        }

        public bool readXmlVarLog(clsXml xml)
        {
            try
            {
                if (!xml.esisteSezione("LogVariabili")) return false;
                foreach (Variable v in ListaVariabili) v.enable = xml.xmlRead("LogVariabili", v.label, "abilitata") == "1";
                return true;
            }
            catch (Exception) { return false; }
        }

        /// <summary>Letture Modbus: LetturaModbus/Lettura1..n, con il numero in LetturaModbus/Totali.</summary>
        public bool saveXmlModbus(clsXml xml)
        {
            try
            {
                xml.xmlWrite("LetturaModbus", "Totali", "letture", readModbus.Count.ToString(), true);
                for (int i = 0; i < readModbus.Count; i++)
                {
                    LetturaModbus l = readModbus[i];
                    string s = "Lettura" + (i + 1);
                    xml.xmlWrite("LetturaModbus", s, "tag", l.tag, true);
                    xml.xmlWrite("LetturaModbus", s, "valori", string.Join(",", new int[] { l.uart, l.address, l.tipoRichiesta, l.tipoDato, l.register, l.polltime, l.swap, l.enLog ? 1 : 0 }), true);
                }
                return true;
            }
            catch (Exception) { return false; }
        }

        public bool readXmlModbus(clsXml xml)
        {
            try
            {
                if (!xml.esisteSezione("LetturaModbus")) return false;
                readModbus.Clear();
                int n = int.Parse(xml.xmlRead("LetturaModbus", "Totali", "letture"));
                for (int i = 0; i < n && i < MAX_CONTATTI; i++)
                {
                    string s = "Lettura" + (i + 1);
                    int[] v = Array.ConvertAll(xml.xmlRead("LetturaModbus", s, "valori").Split(','), int.Parse);
                    LetturaModbus l = new LetturaModbus();
                    l.tag = xml.xmlRead("LetturaModbus", s, "tag");
                    l.uart = v[0]; l.address = v[1]; l.tipoRichiesta = v[2]; l.tipoDato = v[3];
                    l.register = v[4]; l.polltime = v[5]; l.swap = v[6]; l.enLog = v[7] == 1;
                    l.setBytes();
                    readModbus.Add(l);
                }
                return true;
            }
            catch (Exception) { return false; }
        }

        /// <summary>
        /// Timer: Timer/Timer1..n, nPer periodici poi nCal a calendario; le tabelle dei giorni come 8 numeri separati da virgole.
        /// </summary>
        public bool saveXmlTimer(clsXml xml, int nPer, int nCal)
        {
            try
            {
                for (int i = 0; i < nPer + nCal && i < timers.Count; i++)
                {
                    string s = "Timer" + (i + 1);
                    if (timers[i] is clsTimerPeriodo p)
                    {
                        xml.xmlWrite("Timer", s, "valori", string.Join(",", new string[] { p.start.ToString(), p.stop.ToString(), p.slotTime.ToString(),
                            p.offset.ToString(), p.slots.ToString(), p.subslots.ToString(), p.flags.ToString(), p.runLogLevel.ToString(),
                            p.action1.ToString(), p.action2.ToString(), p.enabled ? "1" : "0", p.getProtection() ? "1" : "0" }), true);
                    }
                    else
                    {
                        clsTimerCalendario c = (clsTimerCalendario)timers[i];
                        xml.xmlWrite("Timer", s, "valori", string.Join(",", new string[] { c.start.ToString(), c.stop.ToString(), c.flags.ToString(),
                            c.runLogLevel.ToString(), c.action1.ToString(), c.action2.ToString(), c.enabled ? "1" : "0", c.getProtection() ? "1" : "0" }), true);
                        string[] giorni = { "lun", "mar", "mer", "gio", "ven", "sab", "dom" };
                        int[][,] tabelle = c.giorni();
                        for (int g = 0; g < 7; g++)
                        {
                            string[] m = new string[8];
                            for (int k = 0; k < 8; k++) m[k] = tabelle[g][k / 2, k % 2].ToString();
                            xml.xmlWrite("Timer", s, giorni[g], string.Join(",", m), true);
                        }
                    }
                }
                return true;
            }
            catch (Exception) { return false; }
        }

        public bool readXmlTimer(clsXml xml, int nPer, int nCal)
        {
            try
            {
                List<iTimer> letti = new List<iTimer>();
                for (int i = 0; i < nPer + nCal; i++)
                {
                    string s = "Timer" + (i + 1);
                    string[] v = xml.xmlRead("Timer", s, "valori").Split(',');
                    string label = Properties.Resources.timerStr + "_" + (i + 1).ToString();
                    if (i < nPer)
                    {
                        clsTimerPeriodo p = new clsTimerPeriodo(label);
                        p.start = uint.Parse(v[0]); p.stop = uint.Parse(v[1]); p.slotTime = uint.Parse(v[2]); p.offset = uint.Parse(v[3]);
                        p.slots = int.Parse(v[4]); p.subslots = int.Parse(v[5]); p.flags = int.Parse(v[6]); p.runLogLevel = int.Parse(v[7]);
                        p.action1 = uint.Parse(v[8]); p.action2 = uint.Parse(v[9]); p.enabled = v[10] == "1"; p.setProtection(v[11] == "1");
                        letti.Add(p);
                    }
                    else
                    {
                        clsTimerCalendario c = new clsTimerCalendario(label);
                        c.start = uint.Parse(v[0]); c.stop = uint.Parse(v[1]); c.flags = int.Parse(v[2]); c.runLogLevel = int.Parse(v[3]);
                        c.action1 = uint.Parse(v[4]); c.action2 = uint.Parse(v[5]); c.enabled = v[6] == "1"; c.setProtection(v[7] == "1");
                        string[] giorni = { "lun", "mar", "mer", "gio", "ven", "sab", "dom" };
                        int[][,] tabelle = c.giorni();
                        for (int g = 0; g < 7; g++)
                        {
                            string[] m = xml.xmlRead("Timer", s, giorni[g]).Split(',');
                            for (int k = 0; k < 8; k++) tabelle[g][k / 2, k % 2] = int.Parse(m[k]);
                        }
                        letti.Add(c);
                    }
                }
                timers = letti;
                return true;
            }
            catch (Exception) { return false; }
        }

        #endregion

        // file parametri: radice <parametri logBytes="...">
        private static XmlDocument parametri(string xmlPath)
        {
            XmlDocument doc = new XmlDocument();
            doc.Load(xmlPath);
            return doc;
        }

        // nome nella lingua cult, altrimenti in inglese
        private static string nome(XmlElement e, string cult)
        {
            string s = e.GetAttribute(cult);
            return s != "" ? s : e.GetAttribute("en");
        }
    }
}
