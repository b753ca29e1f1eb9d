/*
 * Drives the Easy MyAlarm2 wizard against a simulated MyAlarm2 unit on /dev/ttyUSB8 by clicking
 * its buttons and reading or writing its private fields by reflection. Each test builds its own
 * form with Avvia, and Dispose removes it without its closing handler. Pagina jumps straight to
 * any page by setting stato and calling nuovaTab. The mappa of labels to register addresses comes
 * from the program's two CSV files, so the register checks follow the same map the form uses.
 * Modal dialogs are answered from a timer: Finestre.ConDialoghi answers with OK, and Rispondi
 * first lets each test fill a dialog's fields or a file path.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using Easy_MyAlarm2;
using Xunit;
using Timer = System.Windows.Forms.Timer;

namespace CSTests
{
    /// <summary>
    /// Unlike the Z-8TC tests, the form is built inside each test by Avvia, so f stays null in
    /// tests that stop before that.
    /// </summary>
    public class EasyMyAlarm2Tests : IDisposable
    {
        procedura_guidata f;

        /// <summary>
        /// Il sostituto dell'unita' MyAlarm2 (stubs/myalarm2_slave.py, con la casella dei comandi a 9000) su /dev/ttyUSB8,
        /// con la tabella stubs/devices/006.regs e le modifiche date.
        /// </summary>
        static Dispositivo UnitaMyAlarm2(Dictionary<int, int> modifiche = null)
        {
            // Each change becomes an "address value" row after the unit's table, with address 8
            // and unit address 1; with no changes the table is served as it is.
            return new Dispositivo("006.regs", 8, 1, "myalarm2_slave.py", (modifiche ?? new Dictionary<int, int>()).Select(m => m.Key + " " + m.Value).ToArray());
        }
        /// <summary>
        /// Label in the first field, address in the second; lines beginning with # are skipped.
        /// ToDictionary throws on a repeated label, so each label may appear only once across both
        /// files.
        /// </summary>
        static readonly Dictionary<string, int> mappa = File.ReadAllLines(Path.Combine(Dispositivo.Radice, "006_EasyMyAlarm2", "src", "default", "reg_modbus_myalarm2.csv"))
            .Concat(File.ReadAllLines(Path.Combine(Dispositivo.Radice, "006_EasyMyAlarm2", "src", "default", "controlli_myalarm2.csv")))
            .Where(r => !r.StartsWith("#")).Select(r => r.Split(';')).ToDictionary(c => c[0], c => int.Parse(c[1]));

        public EasyMyAlarm2Tests()
        {
            Dispositivo.CollegaDefault();
        }

        public void Dispose()
        {
            if (f != null && !f.IsDisposed)
            {
                // The test page's timer is stopped first, so no tick runs against the form while
                // it is torn down.
                Campo<Timer>("timerTest").Stop();
                // A delegate built again for the same form and method compares equal to the
                // subscribed one, so -= really removes procedura_guidata_FormClosing, and disposal
                // does not pass through the form's own closing code.
                f.FormClosing -= (FormClosingEventHandler)Delegate.CreateDelegate(typeof(FormClosingEventHandler), f, "procedura_guidata_FormClosing");
                f.Dispose();
            }
        }

        T Campo<T>(string nome)
        {
            // Public fields are found too, so Campo also reads com and default_conf.
            return (T)typeof(procedura_guidata).GetField(nome, BindingFlags.NonPublic | BindingFlags.Public | BindingFlags.Instance).GetValue(f);
        }

        int Stato { get { return Campo<int>("stato"); } }

        void Clic(string bottone) { Campo<Button>(bottone).PerformClick(); }

        void Avvia()
        {
            f = new procedura_guidata();
            f.Show();
            // The condition never holds, so this just gives the new form 200 ms to start.
            Finestre.Attendi(() => false, 200);
        }


        /// <summary>
        /// Bypasses the wizard's path. The page is set and drawn without the checks that Next and
        /// Back do, so tests can reach deep pages such as 18, 20 or 33 directly.
        /// </summary>
        void Pagina(int n)
        {
            typeof(procedura_guidata).GetField("stato", BindingFlags.NonPublic | BindingFlags.Instance).SetValue(f, n);
            typeof(procedura_guidata).GetMethod("nuovaTab", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(f, null);
        }

        clsConfiguration Conf { get { return Campo<clsConfiguration>("conf"); } }

        /// <summary>Come Finestre.ConDialoghi, ma ogni finestra modale passa prima da compila (campi, scelta di un file).</summary>
        static List<string> Rispondi(Action azione, Action<Form> compila, DialogResult risposta = DialogResult.OK)
        {
            var testi = new List<string>();
            // A modal form stays visible until its close is handled, so the tick after that would
            // see it again. fatti makes sure each form is recorded, filled and answered once.
            var fatti = new HashSet<Form>();
            var t = new Timer { Interval = 100 };
            t.Tick += (s, e) =>
            {
                // Copy of the open forms, so forms that open or close during compila do not upset
                // the loop.
                foreach (Form m in Application.OpenForms.Cast<Form>().ToList())
                    if (m.Modal && m.Visible && fatti.Add(m))
                    {
                        // Title, then the text of every Label and TextBox in it. The tests look
                        // for messages such as "File saved" or "Wrong firmware file" in these.
                        testi.Add(m.Text + ": " + string.Join(" ", Tutti(m).Where(c => c is Label || c is TextBox).Select(c => c.Text)));
                        compila(m);
                        // compila may have closed the form itself, as File_ does by pressing the
                        // file chooser's button; only forms still open get the answer.
                        if (!m.IsDisposed && m.Visible) m.DialogResult = risposta;
                    }
            };
            t.Start();
            // azione runs on the UI thread. The modal loops it opens keep the timer ticking, and
            // finally stops the timer even when azione throws.
            try { azione(); }
            finally { t.Stop(); t.Dispose(); }
            return testi;
        }

        /// <summary>
        /// Every nested control, depth first.
        /// </summary>
        static IEnumerable<Control> Tutti(Control c)
        {
            foreach (Control x in c.Controls) { yield return x; foreach (Control y in Tutti(x)) yield return y; }
        }

        /// <summary>Nel dialogo dei file di Mono scrive il percorso nel campo del nome e preme il suo pulsante OK.</summary>
        static void File_(Form m, string percorso)
        {
            // The file name box of Mono's chooser is taken to be its first editable drop-down.
            var nome = Tutti(m).OfType<ComboBox>().FirstOrDefault(c => c.DropDownStyle == ComboBoxStyle.DropDown);
            // A message box has no such box or accept button, so it passes through untouched and
            // Rispondi answers it.
            if (nome == null || !(m.AcceptButton is Button)) return;
            nome.Text = percorso;
            ((Button)m.AcceptButton).PerformClick();
        }

        List<string> Connetti()
        {
            var testi = Cerca();
            // After the search the Advanced application button loads that application, which opens
            // page 6, like the other application buttons.
            Clic("ButtonAvanzata_myalarm2");
            return testi;
        }

        List<string> Cerca()
        {
            Clic("btnAvanti");
            // Page 2 lasts while the search runs. The wait ends when the page changes or after 20
            // seconds, with search messages answered OK.
            return Finestre.ConDialoghi(() => { Clic("btnRicercaAut_MYALARM"); Finestre.Attendi(() => Stato != 2, 20000); });
        }

        [Fact]
        public void RicercaManuale_PortaScelta()
        {
            using (var u = UnitaMyAlarm2())
            {
                Avvia();
                Clic("btnAvanti");
                // Manual search shows page 3, where the port is picked from a list, and Next
                // connects to it on page 4.
                Clic("btnRicercaMan_MYALARM");
                Assert.Equal(3, Stato);
                var cmb = Campo<ComboBox>("comboBoxRicMan");
                cmb.SelectedIndex = cmb.Items.IndexOf(u.Porta);
                var testi = Finestre.ConDialoghi(() => Clic("btnAvanti"));
                Assert.Equal(4, Stato);
                Assert.Equal(u.Porta, Campo<string>("com"));
                Assert.Contains(testi, t => t.Contains("MyAlarm2 found"));
            }
        }

        [Fact]
        public void Offline_Applicazioni_Percorso()
        {
            Avvia();
            Clic("btnAvanti");
            Clic("btnOffline_MYALARM");
            Assert.Equal(4, Stato);
            Assert.False(Campo<Button>("btnTestCfg").Enabled);
            Assert.False(Campo<Button>("btnSendStrum").Enabled);
            var app = new Dictionary<string, string> {
                { "ButtonAvanzata_myalarm2", "advanced" }, { "ButtonDatalogger_myalarm2", "datalogger" }, { "ButtonIngressoAnalogico_myalarm2", "inputAlarms" },
                { "ButtonBlackout_myalarm2", "blackout" }, { "ButtonSolare_myalarm2", "solar" }, { "ButtonLeak_myalarm2", "leak" },
                { "ButtonContaore_myalarm2", "hourCount" }, { "ButtonVending_myalarm2", "vending" }, { "ButtonAntifurto_myalarm2", "antitheft" },
                { "ButtonCancelli_myalarm2", "gates" }, { "ButtonControlloBarche_myalarm2", "boat" }, { "ButtonCaldaie_myalarm2", "boiler" },
                { "ButtonTimer_myalarm2", "timer" }, { "ButtonGPS_myalarm2", "gps" }, { "ButtonPool_myalarm2", "pool" } };
            foreach (var a in app)
            {
                // Each application button moves to page 6, so the loop jumps back to page 4 before
                // the next button.
                Pagina(4);
                Clic(a.Key);
                Assert.Equal(6, Stato);
                // Each button loads its own defaults file, named default.<name>_myAlarm2_en.
                Assert.EndsWith("default." + a.Value + "_myAlarm2_en", Campo<string>("default_conf"));
            }
            // Pannelli solari: Avanti dalla nuova configurazione segue il percorso, Indietro lo ripercorre.
            Pagina(4);
            Clic("ButtonSolare_myalarm2");
            Clic("btnNuovaCfg");
            Assert.Equal(9, Stato);
            // GPRS on the SIM and e-mail support are switched on before Next, because with them
            // the solar path runs 10, 12, 13, 14 and then 23.
            Campo<ComboBox>("comboGprsAbilSIM").SelectedIndex = 1;
            Campo<ComboBox>("ComboBoxEnableSupportoEmail").SelectedIndex = 1;
            var avanti = new List<int>();
            for (int i = 0; i < 5; i++) { Clic("btnAvanti"); avanti.Add(Stato); }
            Assert.Equal(new[] { 10, 12, 13, 14, 23 }, avanti);
            Clic("btnIndietro");
            // Two Backs from 23 pass through 14 and land on 13, so Back retraces the same path.
            Clic("btnIndietro");
            Assert.Equal(13, Stato);
            Clic("ButtonHome");
            Assert.Equal(0, Stato);
        }

        [Fact]
        public void NuovaConfigurazione_SalvaEApriFile()
        {
            string file = Path.Combine(Path.GetTempPath(), "prova006.advanced_myAlarm2");
            string vecchio = Path.Combine(Path.GetTempPath(), "vecchio006.advanced_myAlarm2");
            try
            {
                Avvia();
                Clic("btnAvanti");
                Clic("btnOffline_MYALARM");
                Clic("ButtonAvanzata_myalarm2");
                Clic("btnNuovaCfg");
                Assert.Equal(9, Stato);
                Assert.Equal(0, Campo<ComboBox>("comboOperatoreSIM").SelectedIndex);
                Campo<TextBox>("textPinCodeSIM").Text = "4321";
                // AnIn1High is set in the configuration object directly, not through a control, so
                // the test checks that the save and load cover it.
                Conf.AnIn1High = 5;
                // Page 18 is reached directly because the save button is used there.
                Pagina(18);
                var testi = Rispondi(() => Clic("btnSaveCfgFile"), m => File_(m, file));
                Assert.True(testi.Any(t => t.Contains("File saved")), string.Join("|", testi));
                // The version tag is written into the file; loading checks it below.
                Assert.Contains("<My-Alarm2_1.00>", File.ReadAllText(file));

                Pagina(6);
                Clic("btnNuovaCfg");
                // A new configuration clears the PIN, so the value seen after loading can only
                // come from the file.
                Assert.Equal("", Campo<TextBox>("textPinCodeSIM").Text);
                Pagina(6);
                Clic("btnReadCfg");
                Rispondi(() => Clic("btnLoadFile"), m => File_(m, file));
                // Loading a file ends on page 8 with both the PIN field and AnIn1High restored.
                Assert.Equal(8, Stato);
                Assert.Equal("4321", Campo<TextBox>("textPinCodeSIM").Text);
                Assert.Equal(5u, Conf.AnIn1High);

                // Un file di un'altra versione non si carica.
                File.WriteAllText(vecchio, File.ReadAllText(file).Replace("My-Alarm2_1.00", "My-Alarm2_0.90"));
                Pagina(7);
                testi = Rispondi(() => Clic("btnLoadFile"), m => File_(m, vecchio));
                // A wrong version is refused with a message and the wizard goes back to page 6.
                Assert.Equal(6, Stato);
                Assert.Contains(testi, t => t.Contains("File version not compatible"));
            }
            finally { File.Delete(file); File.Delete(vecchio); }
        }

        [Fact]
        public void LeggeEScriveLaConfigurazioneDellUnita()
        {
            // Addresses taken from the CSV map, so the changes below hit the registers the form
            // really reads.
            int tel = mappa["PhoneContact"], di1 = mappa["DI1_flags"], di2 = mappa["DI2_flags"];
            // ingresso 1: delta abilitato di tipo 2 (bit 3); ingresso 2: perdite abilitate (bit 7, bit 2 e 3 a zero)
            using (var u = UnitaMyAlarm2(new Dictionary<int, int> { { tel, 3 }, { tel + 2, 0x2B33 }, { tel + 3, 0x3933 }, { di1, 0x008C }, { di2, 0x0080 } }))
            {
                Avvia();
                Connetti();
                Clic("btnReadCfg");
                // Read configuration opens page 7, and loading from the unit then goes to page 8.
                Assert.Equal(7, Stato);
                var testi = Finestre.ConDialoghi(() => Clic("btnLoadStrum"));
                Assert.True(8 == Stato, string.Join("|", testi));
                Assert.Single(Conf.phoneNum);
                Assert.Equal("+393", Conf.phoneNum[0].contatto);
                Assert.Equal(3u, Conf.phoneNum[0].group);
                Assert.Equal(1, Campo<ComboBox>("comboBoxDelta1TipoAl").SelectedIndex);

                Conf.phoneNum[0].contatto = "+3912";
                Campo<TextBox>("textPinCodeSIM").Text = "1234";
                testi = Finestre.ConDialoghi(() => Clic("btnSendStrum"));
                // Same layout on write: "+3912" becomes "+3", "91" and "2" padded with zero, that
                // is 0x2B33, 0x3931 and 0x3200.
                Assert.Equal(0x2B33, u.Registro(tel + 2));
                Assert.Equal(0x3931, u.Registro(tel + 3));
                Assert.Equal(0x3200, u.Registro(tel + 4));
                // The PIN "1234" is packed the same way, "12" and then "34".
                Assert.Equal(0x3132, u.Registro(mappa["textPinCodeSIM"]));
                Assert.Equal(0x3334, u.Registro(mappa["textPinCodeSIM"] + 1));
                // delta e perdite spenti (come riletti): il tipo del delta resta, le perdite si spengono
                Assert.Equal(0x0008, u.Registro(di1));
                Assert.Equal(0, u.Registro(di2));
            }
        }

        [Fact]
        public void Contatti_Destinatari_Timer()
        {
            Avvia();
            Clic("btnAvanti");
            Clic("btnOffline_MYALARM");
            Clic("ButtonAvanzata_myalarm2");
            Clic("btnNuovaCfg");
            Pagina(12);
            // Group 3 is typed in the dialog, yet the contact is stored with group 4, so the form
            // converts the entered number before storing it.
            Rispondi(() => Clic("btnAddContactTel"), m => { Tutti(m).First(c => c.Name == "txtContatto").Text = "+39123"; ((NumericUpDown)Tutti(m).First(c => c.Name == "numGruppo")).Value = 3; });
            Assert.Single(Conf.phoneNum);
            Assert.Equal(4u, Conf.phoneNum[0].group);
            var grid = Campo<DataGridView>("dataGridViewNumeri");
            grid.Rows[0].Selected = true;
            // btnSetAdmTel edits the selected grid row, which is why row 0 is selected first.
            Rispondi(() => Clic("btnSetAdmTel"), m => Tutti(m).First(c => c.Name == "txtContatto").Text = "+39456");
            Assert.Equal("+39456", Conf.phoneNum[0].contatto);

            Pagina(20);
            // The analog input alarm controls are on tabPage18 of page 20, and the alarm is
            // enabled before the recipients button is pressed.
            Campo<TabControl>("tabControl1").SelectedTab = Campo<TabPage>("tabPage18");
            Campo<ComboBox>("ComboBoxInAn1EnableAlHigh").SelectedIndex = 1;
            // Ticking the only contact and closing with OK makes frmSelezioneContatti OR the
            // groups of the ticked contacts: 0 | 4 = 4, stored in AnIn1High.
            Rispondi(() => Campo<Button>("ButtonInAn1DestinatariAlHigh").PerformClick(), m => ((CheckedListBox)Tutti(m).First(c => c is CheckedListBox)).SetItemChecked(0, true));
            Assert.Equal(4u, Conf.AnIn1High);
            // le azioni del delta 2 (allarme abilitato) seguono la sua casella
            Campo<ComboBox>("comboBoxDelta2EnableAl").SelectedIndex = 1;
            // Unticking delta 1 first shows that group box 2 follows only its own delta 2 box.
            Campo<CheckBox>("checkBoxDelta1EseguiComandoAl").Checked = false;
            Campo<CheckBox>("checkBoxDelta2EseguiComandoAl").Checked = true;
            Assert.True(Campo<GroupBox>("groupBoxDelta2Azioni").Enabled);
            Campo<CheckBox>("checkBoxDelta2EseguiComandoAl").Checked = false;
            Assert.False(Campo<GroupBox>("groupBoxDelta2Azioni").Enabled);

            Pagina(12);
            grid.Rows[0].Selected = true;
            Clic("btnDeleteTel");
            Assert.Empty(Conf.phoneNum);

            Pagina(31);
            var timers = Campo<DataGridView>("dataGridViewTimers");
            // The timer page always lists ten timers, and the edits below must keep that count.
            Assert.Equal(10, timers.Rows.Count);
            timers.ClearSelection();
            timers.Rows[0].Selected = true;
            // Timer 0 cannot be edited and gives a message that contains "protected".
            var testi = Finestre.ConDialoghi(() => Clic("buttonEditTimer"));
            Assert.Contains(testi, t => t.Contains("protected"));
            timers.ClearSelection();
            timers.Rows[2].Selected = true;
            // The enable button toggles the selected timer; timer 2 starts disabled, so it is on
            // afterwards.
            Clic("buttonChangeEnableTimer");
            Assert.True(((Easy_MyAlarm2.DataTypes.clsTimerPeriodo)Conf.timers[2]).enabled);
            timers.ClearSelection();
            timers.Rows[1].Selected = true;
            testi = Finestre.ConDialoghi(() => Clic("buttonEditTimer"));
            // Timer 1 opens the edit dialog, whose title starts with "Timer", and the count stays
            // ten.
            Assert.Contains(testi, t => t.StartsWith("Timer"));
            Assert.Equal(10, Conf.timers.Count);
            // un timer che finisce prima del 2000 si apre; il 31 aprile da' un errore e lascia il timer com'era
            var timer1 = (Easy_MyAlarm2.DataTypes.clsTimerPeriodo)Conf.timers[1];
            // With stop set to 0 the timer ends before 2000, and its dialog must still open.
            timer1.stop = 0;
            timers.ClearSelection();
            timers.Rows[1].Selected = true;
            var errore = new List<string>();
            Rispondi(() => Clic("buttonEditTimer"), m =>
            {
                Func<string, object> c = n => typeof(frmTimer).GetField(n, BindingFlags.NonPublic | BindingFlags.Instance).GetValue(m);
                ((Button)c("btnAvanti")).PerformClick();
                ((NumericUpDown)c("NumUpDownStartMonth")).Value = 4;
                ((NumericUpDown)c("NumUpDownStartDay")).Value = 31;
                // The error box opens from inside frmTimer's OK handler, so a nested ConDialoghi
                // catches it while Rispondi still holds frmTimer.
                errore = Finestre.ConDialoghi(() => ((Button)c("btnOK")).PerformClick());
            });
            Assert.Contains(errore, t => t.StartsWith("Error"));
            // The list still holds the same object, so a failed edit does not put a new timer in
            // its place.
            Assert.Same(timer1, Conf.timers[1]);
        }

        [Fact]
        public void Test_LetturaDalVivoEAzioni()
        {
            using (var u = UnitaMyAlarm2())
            {
                Avvia();
                Connetti();
                var t0 = Finestre.ConDialoghi(() => Clic("btnTestCfg"));
                // The test page is 19. Live readings fill the GSM signal, counter 1, totalizer 1
                // and the unit clock.
                Assert.True(19 == Stato, string.Join("|", t0));
                Assert.Equal("5", Campo<TextBox>("textBoxGSMValue").Text);
                Assert.Equal("15", Campo<TextBox>("TextBoxCont1").Text);
                Assert.Equal("1500", Campo<TextBox>("TextBoxTot1").Text);
                Assert.Equal(new DateTime(2024, 6, 15, 10, 30, 5), Campo<DateTimePicker>("dateTimeRTC").Value);

                // frmSetTest takes the new counter value; after OK, 42 is written two registers
                // after totalizzatore1's address.
                Rispondi(() => Clic("buttonSetCont1"), m => ((NumericUpDown)Tutti(m).First(c => c is NumericUpDown)).Value = 42);
                Assert.Equal(42, u.Registro(mappa["totalizzatore1"] + 2));
                Finestre.ConDialoghi(() => Clic("buttonSetOut1"));
                // Output commands go to 9001, next to the command box at 9000.
                Assert.Equal(0x40, u.Registro(9001));
                Campo<DateTimePicker>("dateTimeTestSet").Value = new DateTime(2025, 3, 4, 5, 6, 7);
                Finestre.ConDialoghi(() => Clic("buttonSetOraTest"));
                // Setting the clock writes the year to 9001 and the month to 9002.
                Assert.Equal(2025, u.Registro(9001));
                Assert.Equal(3, u.Registro(9002));
                Finestre.ConDialoghi(() => Clic("buttonResetPassword"));
                Assert.Equal(0x3338, u.Registro(mappa["password_myalm"]));
                Assert.Equal(0x3039, u.Registro(mappa["password_myalm"] + 1));
                // Back leaves the test page, so the test timer does not keep polling once the unit
                // goes away.
                Clic("btnIndietro");
            }
        }

        [Fact]
        public void RubricaSim()
        {
            string file = Path.Combine(Path.GetTempPath(), "rubrica006.mySIM");
            using (var u = UnitaMyAlarm2())
            {
                try
                {
                    Avvia();
                    Connetti();
                    // The SIM phonebook page (33) is reached directly; it needs the connection
                    // made by Connetti.
                    Pagina(33);
                    var grid = Campo<DataGridView>("dataGridViewSimEstesa");
                    var testi0 = Finestre.ConDialoghi(() => Clic("btnLeggiTuttaRubrica"));
                    Assert.True(1 == grid.Rows.Count, string.Join("|", testi0));
                    Assert.Equal("+393331234567", grid.Rows[0].Cells[1].Value);
                    Campo<TextBox>("txtNumeroAggiungereRubrica").Text = "+39111";
                    Finestre.ConDialoghi(() => Clic("btnAggiungiRubrica"));
                    Assert.Equal(2, grid.Rows.Count);
                    Rispondi(() => Clic("ButtonEsportaRubrica"), m => File_(m, file));
                    // The export writes one number per line; blank lines are ignored by the check.
                    Assert.Equal(new[] { "+393331234567", "+39111" }, File.ReadAllLines(file).Where(r => r != "").ToArray());
                    grid.ClearSelection();
                    grid.Rows[1].Selected = true;
                    Finestre.ConDialoghi(() => Clic("btnCancellaRubrica"));
                    Assert.Equal(1, grid.Rows.Count);
                    Finestre.ConDialoghi(() => Clic("btnCancellaTuttaRubrica"));
                    Assert.Equal(0, grid.Rows.Count);
                    // Import reads the exported file back, so both numbers return after the clear.
                    Rispondi(() => Clic("ButtonImportaRubrica"), m => File_(m, file));
                    Assert.Equal(2, grid.Rows.Count);
                }
                finally { File.Delete(file); }
            }
            // un numero nell'ultima posizione della SIM (2 posizioni)
            using (var u = new Dispositivo("006.regs", 8, 1, "myalarm2_slave.py", "7283 2", "# @sim 2 +39222"))
            {
                Finestre.ConDialoghi(() => Clic("btnLeggiTuttaRubrica"));
                Assert.Equal(new object[] { "+393331234567", "+39222" }, Campo<DataGridView>("dataGridViewSimEstesa").Rows.Cast<DataGridViewRow>().Select(r => r.Cells[1].Value));
            }
        }

        [Fact]
        public void AggiornamentoFirmware_eStop()
        {
            string dir = Path.Combine(Path.GetTempPath(), "fw006");
            Directory.CreateDirectory(dir);
            string bin = Path.Combine(dir, "MYALM2.BIN"), sbagliato = Path.Combine(dir, "ALTRO.BIN");
            // Both firmware files share this content, so the rejection of ALTRO.BIN below can
            // depend only on its name.
            var dati = new byte[520192];
            dati[520184] = 0xAC; dati[520185] = 0x09;
            File.WriteAllBytes(bin, dati);
            File.WriteAllBytes(sbagliato, dati);
            using (var u = UnitaMyAlarm2())
            {
                Avvia();
                Clic("btnAvanti");
                // The boot loader button searches like auto search and opens the firmware page
                // (5).
                Finestre.ConDialoghi(() => { Clic("btnBootLoader_MYALARM"); Finestre.Attendi(() => Stato != 2, 20000); });
                Assert.Equal(5, Stato);
                var testi = Rispondi(() => Clic("btnSelectFWUpdate"), m => File_(m, sbagliato));
                Assert.Contains(testi, t => t.Contains("Wrong firmware file"));
                Rispondi(() => Clic("btnSelectFWUpdate"), m => File_(m, bin));
                // The code shown is read from the two bytes set near the end of the file.
                Assert.Equal("2476", Campo<TextBox>("txtFwCode").Text);
                Finestre.ConDialoghi(() => Clic("btnSendUpdateFw"));
                // More than 16 blocks sent shows that the transfer is running before Stop is
                // pressed.
                Assert.True(Finestre.Attendi(() => Campo<int>("firmwareUpdateIndex") > 16, 60000));
                testi = Finestre.ConDialoghi(() => Clic("stopUpdate"));
                Assert.Contains(testi, t => t.Contains("Firmware update failed"));
                Assert.False(Campo<Timer>("timerUpdateFW").Enabled);

                // ripartito e portato all'ultimo blocco: dopo la chiusura il riavvio (9000 = 1) parte prima che si chiuda la porta
                var log = new Controlli.clsLog(100000);
                Campo<Controlli.clsSeriale>("mCom").setLog(log);
                Finestre.ConDialoghi(() => Clic("btnSendUpdateFw"));
                Assert.True(Finestre.Attendi(() => Campo<int>("firmwareUpdateIndex") > 0, 60000));
                // Jumping to the last block skips the long transfer; the form then finishes,
                // restarts the unit and goes back to page 0.
                typeof(procedura_guidata).GetField("firmwareUpdateIndex", BindingFlags.NonPublic | BindingFlags.Instance).SetValue(f, 4063);
                testi = Finestre.ConDialoghi(() => Finestre.Attendi(() => Stato == 0, 20000));
                Assert.Contains(testi, t => t.Contains("Firmware updated"));
                DateTime[] quando = null; string[] righe = null;
                log.getLogs(ref quando, ref righe);
                // Function 06 to unit 1 writes 0x2328, that is register 9000, with value 1: the
                // restart command.
                Assert.Contains(righe, r => r.StartsWith("TX 01 06 23 28 00 01 "));
            }
            Directory.Delete(dir, true);
        }

        [Fact]
        public void Menu_Lingua_Aggiornamenti_Info_Help_Uscita()
        {
            string ini = Path.GetTempFileName();
            try
            {
                Avvia();
                // The ini is redirected to a temporary file, so the language and update settings
                // of these tests are never written to the program's own ini.
                f.inifile = ini;
                clsINI.INI_SCRIVI(ini, "GENERAL", "UPDATE", Path.Combine(Dispositivo.Radice, "stubs", "update", "006.xml"));
                clsINI.INI_SCRIVI(ini, "GENERAL", "UPDATE-NAME", "EasyMyAlarm2");
                // scelto l'italiano: resta nell'ini
                var testi = Rispondi(() => Campo<ToolStripMenuItem>("LinguaToolStripMenuItem1").PerformClick(), m =>
                {
                    // Only the language dialog has cmbL and btnOK; the message that follows passes
                    // through untouched and Rispondi answers it.
                    var l = Tutti(m).OfType<ComboBox>().FirstOrDefault(x => x.Name == "cmbL");
                    if (l != null) l.SelectedIndex = 0;
                    var b = Tutti(m).OfType<Button>().FirstOrDefault(x => x.Name == "btnOK"); if (b != null) b.PerformClick();
                });
                Assert.Contains(testi, t => t.Contains("next start"));
                // Index 0 of the language list is saved as "it", to take effect at the next start.
                Assert.Equal("it", clsINI.INI_LEGGI(ini, "GENERAL", "LANGUAGE", ""));
                testi = Finestre.ConDialoghi(() => Campo<ToolStripMenuItem>("controllaAggiornamentoToolStripMenuItem").PerformClick());
                Assert.Contains(testi, t => t.Contains("up to date"));
                testi = Finestre.ConDialoghi(() => Campo<ToolStripMenuItem>("infoToolStripMenuItem").PerformClick());
                Assert.Contains(testi, t => t.Contains("Easy_MyAlarm2") && t.Contains("1.0.0"));
                Finestre.ConDialoghi(() => Clic("btnHelp"));

                // Cancel at the exit question keeps the form alive and shown; OK closes it.
                Finestre.ConDialoghi(() => Campo<ToolStripMenuItem>("ExitToolStripMenuItem").PerformClick(), DialogResult.Cancel);
                Assert.False(f.IsDisposed);
                Assert.True(f.Visible);
                Finestre.ConDialoghi(() => Campo<ToolStripMenuItem>("ExitToolStripMenuItem").PerformClick());
                Assert.True(f.IsDisposed || !f.Visible);
            }
            finally { File.Delete(ini); }
        }

        [Fact]
        public void EasySetupInit_LasciaSoloIlMenuFile()
        {
            Avvia();
            // Called after Show, it leaves only the File menu in the menu strip.
            f.EasySetupInit();
            var menu = Campo<MenuStrip>("MenuStrip");
            Assert.Single(menu.Items);
            Assert.Same(Campo<ToolStripMenuItem>("FileToolStripMenuItem1"), menu.Items[0]);
        }

        [Fact]
        public void Ricerca_IDoFirmwareSbagliati_UnitaMuta()
        {
            // 2475 in register 1 makes the search reject the unit as too old and go back to page
            // 1.
            using (var u = UnitaMyAlarm2(new Dictionary<int, int> { { 1, 2475 } }))
            {
                Avvia();
                var testi = Cerca();
                Assert.Equal(1, Stato);
                Assert.True(testi.Any(t => t.Contains("too old")), string.Join("|", testi));
            }
            using (var u = UnitaMyAlarm2())
            {
                Avvia();
                Connetti();
                Clic("btnReadCfg");
                // The unit goes away after page 7 is open, so loading from it must fail and send
                // the wizard back to page 6 with a read error.
                u.Dispose();
                var testi = Finestre.ConDialoghi(() => Clic("btnLoadStrum"));
                Assert.Equal(6, Stato);
                Assert.Contains(testi, t => t.Contains("Error reading"));
            }
        }

        [Fact]
        public void PuliziaLog_ChiudeIlWizard()
        {
            using (var u = UnitaMyAlarm2())
            {
                Avvia();
                Connetti();
                Finestre.ConDialoghi(() => Clic("btnTestCfg"));
                // Clearing the log closes the whole wizard. The wait allows up to 40 seconds for
                // that to happen.
                Finestre.ConDialoghi(() => { Clic("buttonCleanLog"); Finestre.Attendi(() => f.IsDisposed || !f.Visible, 40000); });
                Assert.True(f.IsDisposed || !f.Visible);
                // 0x8000 in the command box at 9000 is what the log clearing leaves there.
                Assert.Equal(0x8000, u.Registro(9000));
            }
        }

        [Fact]
        public void RicercaAutomatica_TrovaLUnita_eStop()
        {
            using (var u = UnitaMyAlarm2())
            {
                Avvia();
                var testi = Cerca();
                // Auto search ends on page 4 with the port in com and firmware 2476 in the status
                // box.
                Assert.Equal(4, Stato);
                Assert.Equal(u.Porta, Campo<string>("com"));
                Assert.Contains("FW:2476", Campo<TextBox>("txtStato").Text);
                Assert.Contains(testi, t => t.Contains("MyAlarm2 found"));

                Clic("ButtonHome");
                Clic("btnAvanti");
                Clic("btnRicercaAut_MYALARM");
                // This page's stop button is named btnStopRicAut_ZGPRS. Pressing it right after
                // the start returns to page 1 and stops the search timer.
                Clic("btnStopRicAut_ZGPRS");
                Assert.Equal(1, Stato);
                Assert.False(Campo<Timer>("timerRicAut").Enabled);
            }
        }
    }
}
