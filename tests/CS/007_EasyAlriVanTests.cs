/*
 * Drives the wizard form procedura_guidata through its pages with xUnit, using reflection to read
 * its private fields (the page number in stato, the configuration, timers and controls) and to
 * click its controls, against a Modbus unit that Dispositivo starts on /dev/ttyUSB9. Modal dialogs
 * are answered either by Finestre.ConDialoghi or by Rispondi, which polls the open forms on a
 * WinForms timer, records their texts and fills them in before closing them. Each test builds the
 * form through Avvia, directly or through FuoriLinea, InLinea or Test, then moves with Clic and
 * checks Stato and configuration values. Pagina jumps straight to a page. The name-to-register map
 * read from two CSV files lets tests check, by name, what the program wrote to the unit. Dispose
 * stops the form's timers before closing it and removes the test's temporary folder.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using Easy_AlriVan;
using Xunit;
using Timer = System.Windows.Forms.Timer;

namespace CSTests
{
    /// <summary>
    /// Easy AlriVan (007): la procedura guidata come la crea il suo avvio, contro il sostituto dell'unita' su /dev/ttyUSB9.
    /// </summary>
    public class EasyAlriVanTests : IDisposable
    {
        /// <summary>
        /// The form under test. It stays null until Avvia runs, and some tests replace it
        /// (AzioniDiTest disposes it before Test builds a new one, and Uscita_ConConferma_EasySetup
        /// assigns a fresh one), so Dispose checks both null and IsDisposed.
        /// </summary>
        procedura_guidata f;

        /// <summary>
        /// Il sostituto dell'unita' Z-GPRS2 / MyAlarm2 (stubs/myalarm2_slave.py, con la casella dei comandi a 9000) su
        /// /dev/ttyUSB9, con la tabella stubs/devices/007.regs (Z-GPRS2) e le righe date in piu' (l'ultima vince); con un id
        /// diverso da 1 l'unita' non risponde al programma.
        /// </summary>
        static Dispositivo UnitaAlriVan(params string[] righe) { return UnitaAlriVan(1, righe); }
        /// <summary>
        /// Id 1 is the one the program queries. UnitaCheNonRisponde and
        /// TestDalVivo_UnitaCheNonRisponde pass 2 so that the unit on the same port stays silent.
        /// Every test holds the returned Dispositivo in a using block, so the unit lasts only for
        /// that block while the form f can outlive it.
        /// </summary>
        static Dispositivo UnitaAlriVan(int indirizzo, params string[] righe) { return new Dispositivo("007.regs", 9, indirizzo, "myalarm2_slave.py", righe); }
        /// <summary>
        /// The port that a successful search must store in the form's com field, as checked by
        /// InLinea and Ricerca_Stop_FuoriLinea.
        /// </summary>
        const string Porta = "/dev/ttyUSB9";
        /// <summary>
        /// Extra rows in "register value" form that override registers 0 and 1 of the Z-GPRS2
        /// table. Register 1 holds the firmware build, as the searches show: with these rows the
        /// status reads FW:2474, while "1 2496" and "1 2498" change the build that the Z-GPRS2
        /// search checks. With these rows a Z-GPRS2 search finds no unit.
        /// </summary>
        static readonly string[] MyAlarm2 = { "0 0x4D01", "1 2474" };
        /// <summary>
        /// xUnit creates a new class instance for each test, so each test gets its own folder with
        /// a fresh Guid. The constructor creates it and Dispose deletes it recursively.
        /// </summary>
        readonly string cartella = Path.Combine(Path.GetTempPath(), "alrivan" + Guid.NewGuid().ToString("N"));
        /// <summary>
        /// Maps a register name to its address. Lines starting with # are skipped, and every other
        /// line is split on ';', with field 0 as the key and field 1 parsed as an int. A repeated
        /// name or a non-numeric address throws while the static field is initialised, which makes
        /// every test in the class fail. For example, mappa["MailContact"] + 20 * 26 - 1 addresses
        /// the last register of the twentieth mail entry.
        /// </summary>
        static readonly Dictionary<string, int> mappa = File.ReadAllLines(Path.Combine(Dispositivo.Radice, "006_EasyMyAlarm2", "src", "default", "reg_modbus_myalarm2.csv"))
            .Concat(File.ReadAllLines(Path.Combine(Dispositivo.Radice, "006_EasyMyAlarm2", "src", "default", "controlli_myalarm2.csv")))
            .Where(r => !r.StartsWith("#")).Select(r => r.Split(';')).ToDictionary(c => c[0], c => int.Parse(c[1]));

        public EasyAlriVanTests()
        {
            // The folder must exist before tests write ini, configuration or firmware files into
            // it.
            Directory.CreateDirectory(cartella);
            Dispositivo.CollegaDefault();
        }

        public void Dispose()
        {
            if (f != null && !f.IsDisposed)
            {
                // The three timers are stopped by reflection before Close. Otherwise a test,
                // search or firmware tick could fire while the form is closing, possibly talking
                // to a unit whose using block has already ended.
                Campo<Timer>("timerTest").Stop();
                Campo<Timer>("timerRicAut").Stop();
                Campo<Timer>("timerUpdateFW").Stop();
                // Close runs inside ConDialoghi so that any modal box raised while closing is
                // answered instead of blocking the test.
                Finestre.ConDialoghi(() => f.Close());
                // If closing left the form undisposed (for example because it was cancelled), the
                // form is disposed directly.
                if (!f.IsDisposed) f.Dispose();
            }
            Directory.Delete(cartella, true);
        }

        T Campo<T>(string nome)
        {
            // Reads a public or non-public instance field of procedura_guidata by name. A misspelt
            // name makes GetField return null and the call throw NullReferenceException, and a
            // wrong T throws InvalidCastException. Pagina and the cult change use NonPublic only,
            // so those fields must be private.
            return (T)typeof(procedura_guidata).GetField(nome, BindingFlags.NonPublic | BindingFlags.Public | BindingFlags.Instance).GetValue(f);
        }

        /// <summary>
        /// Current page index. The tests rely on 0 home, 1 device choice, 2 or 3 for Z-GPRS2 or
        /// MyAlarm2, 4 while searching, 5 or 6 connected or offline, 7 boot loader, 8 application
        /// menu, 9 and 10 reading, 11 start of a new configuration, 20 send/save and 21 live test.
        /// </summary>
        int Stato { get { return Campo<int>("stato"); } }

        clsConfiguration Conf { get { return Campo<clsConfiguration>("conf"); } }

        void Clic(string nome)
        {
            // A Button is clicked through PerformClick, which raises Click only when the button is
            // enabled; Applicazioni_Navigazione relies on this when it clicks a disabled demo
            // button and the page stays 6. Any other control, such as the picture boxes, gets its
            // protected OnClick invoked by reflection, which raises Click directly.
            object c = Campo<object>(nome);
            if (c is Button b) b.PerformClick();
            else typeof(Control).GetMethod("OnClick", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(c, new object[] { EventArgs.Empty });
        }

        void Avvia()
        {
            // Each call builds a new form. A previous form must be disposed first, as AzioniDiTest
            // does, or Dispose cleans up only the last one.
            f = new procedura_guidata();
            f.Show();
            // The condition is never true, so this waits the full 200 ms and lets the form's
            // start-up handling run before the first click.
            Finestre.Attendi(() => false, 200);
        }

        // Pagina 1, scelta del dispositivo (pagina 2 o 3).
        void Dispositivo_(bool zgprs2)
        {
            // From the home page Avanti leads to page 1. A picture click then chooses the device,
            // and the chosen device's page number is checked straight away.
            Clic("btnAvanti");
            Assert.Equal(1, Stato);
            Clic(zgprs2 ? "picZGPRS2" : "picMYALARM2");
            Assert.Equal(zgprs2 ? 2 : 3, Stato);
        }

        // Ricerca automatica fino alla fine; restituisce i testi dei messaggi.
        List<string> Cerca(bool zgprs2)
        {
            // Dialogs shown during the search, whether "found", "No unit found" or a firmware
            // mismatch, are answered and their texts returned. The wait lasts up to 60 s for stato
            // to leave 4, which happens both on success (5 or 6) and on failure (back to 2 or 3).
            return Finestre.ConDialoghi(() =>
            {
                Clic(zgprs2 ? "btnRicercaAut_ZGPRS" : "btnRicercaAut_MYALARM");
                Finestre.Attendi(() => Stato != 4, 60000);
            });
        }

        /// <summary>Come Finestre.ConDialoghi, ma ogni finestra modale passa prima da compila (campi, scelta di un file).</summary>
        static List<string> Rispondi(Action azione, Action<Form> compila, DialogResult risposta = DialogResult.OK)
        {
            // Collects one entry per modal form handled, in the order they appear, as "title:
            // label and text box texts".
            var testi = new List<string>();
            var t = new Timer { Interval = 100 };
            // A WinForms timer ticks on the UI thread and needs messages to be pumped. The modal
            // loop of ShowDialog inside azione does that, so the tick fires while a dialog is
            // open.
            t.Tick += (s, e) =>
            {
                // The open forms are copied with ToList because compila and the DialogResult
                // assignment can close forms and change Application.OpenForms during the loop.
                foreach (Form m in Application.OpenForms.Cast<Form>().ToList())
                    if (m.Modal && m.Visible)
                    {
                        // The text is taken before compila, so it records what the dialog showed
                        // when it opened. Controls are visited in the depth-first order of Tutti.
                        testi.Add(m.Text + ": " + string.Join(" ", Tutti(m).Where(c => c is Label || c is TextBox).Select(c => c.Text)));
                        // The timer is stopped while compila runs. A dialog that compila opens
                        // itself, such as the error box in Timer_ModificaEAbilitazione caught by a
                        // nested ConDialoghi, is then not grabbed by this same tick.
                        t.Stop();
                        compila(m);
                        // If compila already closed the dialog, for instance by clicking its OK
                        // button, the result is left alone. Otherwise setting DialogResult ends
                        // the modal loop with risposta, which is OK unless the caller passes
                        // Cancel.
                        if (m.Visible) m.DialogResult = risposta;
                        t.Start();
                    }
            };
            t.Start();
            // The timer is stopped and disposed even when azione throws, so a failed assertion
            // does not leave it ticking into later tests.
            try { azione(); }
            finally { t.Stop(); t.Dispose(); }
            return testi;
        }

        // Un messaggio che contiene tutte le parti date (altrimenti l'errore elenca i messaggi avuti).
        static void Messaggio(List<string> testi, params string[] parti)
        {
            // Every part must appear in the same message, not spread across several. With no
            // parts, All is true, so any message passes, but an empty list of texts always fails.
            // The failure text lists every message received, separated by " | ".
            Assert.True(testi.Any(t => parti.All(t.Contains)), "messaggi: " + string.Join(" | ", testi));
        }

        static IEnumerable<Control> Tutti(Control c)
        {
            // Pre-order and depth-first: each control comes before its children, and siblings
            // follow the order of their parent's Controls collection.
            foreach (Control x in c.Controls) { yield return x; foreach (Control y in Tutti(x)) yield return y; }
        }

        /// <summary>Nel dialogo dei file di Mono scrive il percorso nel campo del nome e preme il suo pulsante OK.</summary>
        static void File_(Form m, string percorso)
        {
            // The file-name field is taken to be the first ComboBox in DropDown style. compila
            // runs for every modal form, including the "File saved" and error boxes, which have no
            // such field. For those this returns early and Rispondi closes them with its own
            // result.
            var nome = Tutti(m).OfType<ComboBox>().FirstOrDefault(c => c.DropDownStyle == ComboBoxStyle.DropDown);
            if (nome == null || !(m.AcceptButton is Button)) return;
            nome.Text = percorso;
            ((Button)m.AcceptButton).PerformClick();
        }

        // Pulsanti delle applicazioni e nome dell'applicazione (file default.<nome>_en)
        static readonly Dictionary<string, string> appZgprs2 = new Dictionary<string, string> {
            { "ButtonAvanzata_zgprs2", "advanced_zgprs2" }, { "ButtonDebug_zgprs2", "advanced_zgprs2" }, { "ButtonDatalogger_zgprs2", "datalogger_zgprs2" },
            { "ButtonDataloggerAdv_zgprs2", "datalogger_adv_zgprs2" }, { "ButtonIngressi_zgprs2", "inputAlarms_zgprs2" }, { "ButtonBlackout_zgprs2", "blackout_zgprs2" },
            { "ButtonSolare_zgprs2", "solar_zgprs2" }, { "ButtonPerdite_zgprs2", "leak_zgprs2" }, { "ButtonContaore_zgprs2", "hourCount_zgprs2" } };
        /// <summary>
        /// The MyAlarm2 buttons and their application names, checked the same way once demo mode
        /// makes every button usable.
        /// </summary>
        static readonly Dictionary<string, string> appMyAlarm2 = new Dictionary<string, string> {
            { "ButtonAvanzata_myalarm2", "advanced_myAlarm2" }, { "ButtonDatalogger_myalarm2", "datalogger_myAlarm2" }, { "ButtonIngressoAnalogico_myalarm2", "inputAlarms_myAlarm2" },
            { "ButtonBlackout_myalarm2", "blackout_myAlarm2" }, { "ButtonSolare_myalarm2", "solar_myAlarm2" }, { "ButtonLeak_myalarm2", "leak_myAlarm2" },
            { "ButtonContaore_myalarm2", "hourCount_myAlarm2" }, { "ButtonVending_myalarm2", "vending_myAlarm2" }, { "ButtonAntifurto_myalarm2", "antitheft_myAlarm2" },
            { "ButtonCancelli_myalarm2", "gates_myAlarm2" }, { "ButtonControlloBarche_myalarm2", "boat_myAlarm2" }, { "ButtonCaldaie_myalarm2", "boiler_myAlarm2" },
            { "ButtonTimer_myalarm2", "timer_myAlarm2" }, { "ButtonGPS_myalarm2", "gps_myAlarm2" }, { "ButtonPool_myalarm2", "pool_myAlarm2" } };
        /// <summary>
        /// These buttons must be disabled unless checkBoxDimostrativa is checked, as
        /// Applicazioni_Navigazione and ModalitaDimostrativa both assert.
        /// </summary>
        static readonly string[] soloDimostrativa = { "ButtonLeak_myalarm2", "ButtonContaore_myalarm2", "ButtonVending_myalarm2", "ButtonAntifurto_myalarm2",
            "ButtonCancelli_myalarm2", "ButtonControlloBarche_myalarm2", "ButtonCaldaie_myalarm2", "ButtonTimer_myalarm2", "ButtonGPS_myalarm2", "ButtonPool_myalarm2" };

        // Dispositivo scelto senza unita' (fuori linea), applicazione scelta: pagina 8, il menu.
        void FuoriLinea(bool zgprs2, string app)
        {
            Avvia();
            Dispositivo_(zgprs2);
            // The offline button skips the search: the page becomes 5 or 6 with no unit, and the
            // send, load and test buttons are disabled.
            Clic(zgprs2 ? "btnOffline_ZGPRS" : "btnOffline_MYALARM");
            Assert.Equal(zgprs2 ? 5 : 6, Stato);
            // app is a button field name from appZgprs2 or appMyAlarm2. Clicking it must open the
            // configuration menu on page 8.
            Clic(app);
            Assert.Equal(8, Stato);
        }

        // Unita' trovata, applicazione scelta: pagina 8.
        void InLinea(bool zgprs2, string app)
        {
            Avvia();
            Dispositivo_(zgprs2);
            // The caller must already hold a running unit. The dialog texts are discarded because
            // the page and port checks that follow are enough to catch a failed search.
            Cerca(zgprs2);
            Assert.Equal(zgprs2 ? 5 : 6, Stato);
            Assert.Equal(Porta, Campo<string>("com"));
            Clic(app);
            Assert.Equal(8, Stato);
        }

        [Fact]
        public void SceltaDispositivo_TestiIdentitaListe()
        {
            Avvia();
            Dispositivo_(true);
            // Choosing the device sets the device constants in place on the same form. The Z-GPRS2
            // values checked here must change when MyAlarm2 is chosen after Back.
            Assert.Equal(0x4E00, Campo<int>("MACHINE_ID"));
            Assert.Equal(31, Campo<TextBox>("textBoxDigIn1TestoAl").MaxLength);
            Assert.Contains("Z-GPRS2", Campo<Label>("LabelReadFromDevice").Text);
            Assert.Equal(12, Conf.ListaVariabili.Count);
            Assert.False(Campo<CheckBox>("checkBoxDigIn1EseguiComandoAl").Enabled);
            // Back from page 2 returns to 1, so choosing again reconfigures the already-built form
            // rather than a new one.
            Clic("btnIndietro");
            Assert.Equal(1, Stato);
            Clic("picMYALARM2");
            Assert.Equal(3, Stato);
            Assert.Equal(0x4D00, Campo<int>("MACHINE_ID"));
            Assert.Equal(103, Campo<TextBox>("textBoxDigIn1TestoAl").MaxLength);
            Assert.Contains("MyAlarm2", Campo<Label>("LabelReadFromDevice").Text);
            Assert.Equal(13, Conf.ListaVariabili.Count);
            // The fast-command combo must list one item per entry in conf.comandiVeloci.
            Assert.Equal(Conf.comandiVeloci.Count, Campo<ComboBox>("ComboBoxFast0").Items.Count);
            Assert.True(Campo<CheckBox>("checkBoxDigIn1EseguiComandoAl").Enabled);
        }

        [Fact]
        public void Ricerca_Stop_FuoriLinea()
        {
            // With no extra rows the unit answers as a Z-GPRS2 with build 2497, which the later
            // status text checks.
            using (var u = UnitaAlriVan())
            {
                Avvia();
                Dispositivo_(true);
                // Stop prima che il timer della ricerca provi una porta
                Clic("btnRicercaAut_ZGPRS");
                // Page 4 means a search is in progress. Stop returns to the device page without
                // connecting.
                Assert.Equal(4, Stato);
                Clic("btnStopRicAut_ZGPRS");
                Assert.Equal(2, Stato);
                Assert.Equal("Not connected", Campo<TextBox>("txtStato").Text);
                // A second search on the same form must still complete after the stop.
                var testi = Cerca(true);
                Assert.Equal(5, Stato);
                Messaggio(testi, "Z-GPRS2 found");
                Assert.Equal(Porta, Campo<string>("com"));
                Assert.Equal("Connected Z-GPRS2 FW:2497", Campo<TextBox>("txtStato").Text);
                Assert.True(Campo<Button>("btnSendStrum").Enabled);
                // Back and then the offline button drops the connection: the unit-only buttons
                // become disabled and the status returns to "Not connected".
                Clic("btnIndietro");
                Clic("btnOffline_ZGPRS");
                Assert.Equal(5, Stato);
                Assert.False(Campo<Button>("btnSendStrum").Enabled);
                Assert.False(Campo<Button>("btnLoadStrum").Enabled);
                Assert.False(Campo<Button>("btnTestCfg").Enabled);
                Assert.Equal("Not connected", Campo<TextBox>("txtStato").Text);
            }
        }

        [Fact]
        public void Ricerca_IdentitaEFirmware()
        {
            // MyAlarm2 quando si cerca un Z-GPRS2: nessuna unita'
            using (var u = UnitaAlriVan(MyAlarm2))
            {
                Avvia();
                Dispositivo_(true);
                // A unit that identifies as MyAlarm2 is not accepted by a Z-GPRS2 search, and the
                // page goes back to 2.
                var testi = Cerca(true);
                Assert.Equal(2, Stato);
                Messaggio(testi, "No unit found");
            }
            // firmware piu' vecchio o piu' nuovo di quello che la configurazione richiede
            using (var u = UnitaAlriVan("1 2496"))
            {
                // The same form stays on page 2 after the failed search, so Cerca can run again
                // against each new unit. Both 2496 and 2498 are rejected, so the configuration
                // accepts only build 2497.
                var testi = Cerca(true);
                Assert.Equal(2, Stato);
                Messaggio(testi, "required build: 2497");
            }
            using (var u = UnitaAlriVan("1 2498"))
            {
                var testi = Cerca(true);
                Assert.Equal(2, Stato);
                Messaggio(testi, "update Easy AlriVan");
            }
        }

        [Fact]
        public void Applicazioni_Navigazione()
        {
            FuoriLinea(true, "ButtonAvanzata_zgprs2");
            foreach (var a in appZgprs2)
            {
                // Home from the menu returns to page 0. Each application is then reached again
                // through the full device choice and offline path.
                Clic("ButtonHome");
                Assert.Equal(0, Stato);
                Dispositivo_(true);
                Clic("btnOffline_ZGPRS");
                Clic(a.Key);
                Assert.Equal(8, Stato);
                // default_conf names the default configuration the application starts from; with
                // English as the language it ends in "_en".
                Assert.EndsWith("default." + a.Value + "_en", Campo<string>("default_conf"));
            }
            Clic("ButtonHome");
            Dispositivo_(false);
            Clic("btnOffline_MYALARM");
            foreach (string b in soloDimostrativa)
                Assert.False(Campo<Button>(b).Enabled);
            // The leak button is disabled without demo mode, so the click does nothing and the
            // page stays 6.
            Clic("ButtonLeak_myalarm2");
            Assert.Equal(6, Stato);
            Clic("ButtonHome");
            Campo<CheckBox>("checkBoxDimostrativa").Checked = true;
            foreach (var a in appMyAlarm2)
            {
                Clic("ButtonHome");
                Dispositivo_(false);
                Clic("btnOffline_MYALARM");
                Clic(a.Key);
                Assert.Equal(8, Stato);
                Assert.EndsWith("default." + a.Value + "_en", Campo<string>("default_conf"));
            }
            // Pannelli solari del Z-GPRS2: il percorso in avanti e indietro (la pagina 15 c'e' con GPRS e e-mail)
            Campo<CheckBox>("checkBoxDimostrativa").Checked = false;
            Clic("ButtonHome");
            Dispositivo_(true);
            Clic("btnOffline_ZGPRS");
            Clic("ButtonSolare_zgprs2");
            // A new configuration loads the defaults of the solar application. Any dialog it
            // raises is answered so that it does not block.
            Finestre.ConDialoghi(() => Clic("btnNuovaCfg"));
            Assert.Equal(11, Stato);
            Campo<ComboBox>("comboGprsAbilSIM").SelectedIndex = 1;
            Campo<ComboBox>("ComboBoxEnableSupportoEmail").SelectedIndex = 1;
            var avanti = new List<int>();
            // Avanti is clicked until it becomes disabled at the last page, recording each page
            // reached. If Avanti never became disabled, this loop would not end.
            while (Campo<Button>("btnAvanti").Enabled) { Clic("btnAvanti"); avanti.Add(Stato); }
            // The solar path skips many page numbers and is not in ascending order (25 and 26 come
            // before 18), so its order comes from the application's page list, not from the
            // numbers.
            Assert.Equal(new[] { 12, 14, 15, 16, 25, 26, 18, 27, 28, 22, 23, 19, 20 }, avanti);
            var indietro = new List<int>();
            // The walk back must retrace the forward path exactly, ending at 11 where the new
            // configuration began.
            while (Campo<Button>("btnIndietro").Enabled && Stato != 11) { Clic("btnIndietro"); indietro.Add(Stato); }
            Assert.Equal(new[] { 19, 23, 22, 28, 27, 18, 26, 25, 16, 15, 14, 12, 11 }, indietro);
            Clic("ButtonHome");
            Assert.Equal(0, Stato);
            // On the home page there is nothing to go back to, so Indietro is disabled.
            Assert.False(Campo<Button>("btnIndietro").Enabled);
        }

        // Mostra la pagina n (per arrivare ai pulsanti di pagine lontane nel percorso).
        void Pagina(int n)
        {
            // Sets the private stato field directly, then calls nuovaTab with no arguments so it
            // sees the new value. This skips the Avanti and Indietro logic that would normally run
            // on the way to page n.
            typeof(procedura_guidata).GetField("stato", BindingFlags.NonPublic | BindingFlags.Instance).SetValue(f, n);
            typeof(procedura_guidata).GetMethod("nuovaTab", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(f, null);
        }

        [Fact]
        public void NuovaConfigurazione_Salva_Apri()
        {
            FuoriLinea(true, "ButtonAvanzata_zgprs2");
            // With the default configuration files present, a new configuration opens with no
            // dialog at all.
            Assert.Empty(Finestre.ConDialoghi(() => Clic("btnNuovaCfg")));
            Assert.Equal(11, Stato);
            Assert.Equal("VODAFONE ITALIA", Campo<ComboBox>("comboOperatoreSIM").SelectedItem);
            // The values checked here are the defaults. Each one is changed below, so the file
            // round trip is seen to carry the change.
            Assert.Equal(0, Campo<ComboBox>("comboBoxRS485_1_BAUD").SelectedIndex);
            Campo<TextBox>("txtApnGprsSIM").Text = "apn.prova";
            Campo<ComboBox>("comboBoxRS485_1_BAUD").SelectedIndex = 3;
            Campo<NumericUpDown>("numericUpDownRS485_1_timeout").Value = 2;
            Conf.phoneNum.Add(new Easy_AlriVan.DataTypes.Contact { contatto = "+39333111", group = 5 });
            Conf.DigIn1 = 5;
            string file = Path.Combine(cartella, "prova.advanced_zgprs2");
            // The save button is on page 20, reached directly.
            Pagina(20);
            // compila sees both the file dialog, where File_ writes the path, and the later
            // message box, which File_ ignores.
            var testi = Rispondi(() => Clic("btnSaveCfgFile"), m => File_(m, file));
            Messaggio(testi, "File saved");
            // The second line of the saved file must start with the Z-GPRS2 root tag.
            Assert.StartsWith("<Z-GPRSII_1.00>", File.ReadAllLines(file)[1]);

            // Controls and lists are blanked so that the checks after loading can only pass if the
            // file restored them.
            Campo<TextBox>("txtApnGprsSIM").Text = "";
            Campo<ComboBox>("comboBoxRS485_1_BAUD").SelectedIndex = 0;
            Conf.phoneNum.Clear();
            Conf.DigIn1 = 0;
            Clic("ButtonTornaMenuCfg");
            Assert.Equal(8, Stato);
            // Reading goes from the menu to page 9. A successful file load moves to page 10.
            Clic("btnReadCfg");
            Assert.Equal(9, Stato);
            testi = Rispondi(() => Clic("btnLoadFile"), m => File_(m, file));
            Messaggio(testi, "File loaded");
            Assert.Equal(10, Stato);
            Assert.Equal("apn.prova", Campo<TextBox>("txtApnGprsSIM").Text);
            Assert.Equal(3, Campo<ComboBox>("comboBoxRS485_1_BAUD").SelectedIndex);
            Assert.Equal(2, Campo<NumericUpDown>("numericUpDownRS485_1_timeout").Value);
            Assert.Equal("+39333111", Conf.phoneNum.Single().contatto);
            // The numbers grid is rebuilt from the loaded list, so it must hold exactly one row.
            Assert.Equal(1, Campo<DataGridView>("dataGridViewNumeri").Rows.Count);
            Assert.Equal(5u, Conf.DigIn1);
        }

        [Fact]
        public void ApriFile_AltroModelloONonLeggibile()
        {
            FuoriLinea(true, "ButtonAvanzata_zgprs2");
            // un file del MyAlarm2 (la radice nomina l'altro modello) e uno che non e' XML
            string myalarm2 = Path.Combine(cartella, "a.advanced_zgprs2");
            // A MyAlarm2 default file copied under a Z-GPRS2 extension: the extension alone does
            // not get it accepted, because its root names the other model.
            File.Copy(Path.Combine(Dispositivo.Uscita, "default", "default.advanced_myAlarm2_en"), myalarm2);
            string rotto = Path.Combine(cartella, "b.advanced_zgprs2");
            File.WriteAllText(rotto, "non e' una configurazione");
            foreach (string file in new[] { myalarm2, rotto })
            {
                Clic("btnReadCfg");
                var testi = Rispondi(() => Clic("btnLoadFile"), m => File_(m, file));
                Messaggio(testi, "Error loading the file", "File version not compatible");
                // After either failed load the form returns to the menu on page 8 rather than
                // staying on the read page.
                Assert.Equal(8, Stato);
            }
            // la configurazione di partenza che manca (lingua senza file default.<app>_<lingua>)
            typeof(procedura_guidata).GetField("cult", BindingFlags.NonPublic | BindingFlags.Instance).SetValue(f, "de");
            Clic("ButtonHome");
            Dispositivo_(true);
            Clic("btnOffline_ZGPRS");
            Clic("ButtonAvanzata_zgprs2");
            var err = Finestre.ConDialoghi(() => Clic("btnNuovaCfg"));
            Messaggio(err, "Error loading the default configuration");
        }

        [Fact]
        public void ScriviELeggiUnita()
        {
            // l'ultimo registro del ventesimo indirizzo e-mail (20 x 26 registri) scritto da prima; la perdita 3 accesa da prima (bit 7)
            using (var u = UnitaAlriVan((mappa["MailContact"] + 20 * 26 - 1) + " 0x4141", mappa["DI3_flags"] + " 0x80"))
            {
                InLinea(true, "ButtonAvanzata_zgprs2");
                Assert.Empty(Finestre.ConDialoghi(() => Clic("btnNuovaCfg")));
                Campo<TextBox>("txtApnGprsSIM").Text = "apn.prova";
                Campo<ComboBox>("comboCreditModeSIM").SelectedIndex = 1;
                Campo<ComboBox>("comboBoxRS485_1_BAUD").SelectedIndex = 3;
                Conf.phoneNum.Add(new Easy_AlriVan.DataTypes.Contact { contatto = "+39333111", group = 5 });
                Conf.mailAdd.Add(new Easy_AlriVan.DataTypes.Contact { contatto = "a@b.it", group = 2 });
                var lettura = new Easy_AlriVan.DataTypes.LetturaModbus { tag = "T1", uart = 1, address = 5, tipoRichiesta = 3, tipoDato = 1, register = 100, polltime = 60, swap = 1 };
                // setBytes derives the byte count from tipoDato.
                // LettureModbus_AggiungiModificaCancella shows that tipoDato 1 gives 4 bytes.
                lettura.setBytes();
                Conf.readModbus.Add(lettura);
                // delta 2 di tipo 2 (bit 3), perdita 3 spenta
                Campo<ComboBox>("comboBoxDelta2TipoAl").SelectedIndex = 1;
                Campo<ComboBox>("comboBoxLeak3Enable").SelectedIndex = 0;
                // The skip-reset box is checked before every send in these tests.
                Campo<CheckBox>("checkSkipResetLog").Checked = true;
                Pagina(20);
                // The send button is on page 20, which is reached directly.
                var testi = Finestre.ConDialoghi(() => Clic("Btn_InviaCfg"));
                Messaggio(testi, "Configuration sent");
                // la perdita spenta non lascia il bit 7 (letto come perdita accesa)
                Assert.Equal(0, u.Registro(mappa["DI3_flags"]) & 0x80);
                // Text is packed two ASCII characters per register, high byte first. "ap" gives
                // 0x61 << 8 | 0x70 = 0x6170.
                Assert.Equal(('a' << 8) | 'p', u.Registro(mappa["txtApnGprsSIM"]));
                // The first register of a phone entry holds the group (5). The number's text
                // starts two registers later, as the next check shows.
                Assert.Equal(5, u.Registro(mappa["PhoneContact"]));
                Assert.Equal(('+' << 8) | '3', u.Registro(mappa["PhoneContact"] + 2));
                // The preset 0x4141 must be gone: the twentieth mail slot is unused here, so the
                // send writes the whole table, empty slots included.
                Assert.Equal(0, u.Registro(mappa["MailContact"] + 20 * 26 - 1));
                // richiesta 3 con lo scambio dei byte (bit 15) e il tipo di dato 1 (bit 8-11)
                Assert.Equal(0x8103, u.Registro(mappa["ModbusMaster_0_flags"] + 1));

                Campo<TextBox>("txtApnGprsSIM").Text = "";
                Campo<ComboBox>("comboCreditModeSIM").SelectedIndex = 0;
                Campo<ComboBox>("comboBoxRS485_1_BAUD").SelectedIndex = 0;
                Conf.phoneNum.Clear();
                Conf.mailAdd.Clear();
                Conf.readModbus.Clear();
                Campo<ComboBox>("comboBoxDelta2TipoAl").SelectedIndex = 0;
                // la logica del contaore 1 (bit 0 spento nell'unita') non resta quella mostrata prima
                Campo<ComboBox>("comboBoxHours1LogicaAl").SelectedIndex = 1;
                Clic("ButtonTornaMenuCfg");
                Clic("btnReadCfg");
                // The unit is read from page 9. A successful read also ends on page 10.
                testi = Finestre.ConDialoghi(() => Clic("btnLoadStrum"));
                Messaggio(testi, "Configuration read");
                Assert.Equal(10, Stato);
                Assert.Equal("apn.prova", Campo<TextBox>("txtApnGprsSIM").Text);
                Assert.Equal(1, Campo<ComboBox>("comboCreditModeSIM").SelectedIndex);
                Assert.Equal(3, Campo<ComboBox>("comboBoxRS485_1_BAUD").SelectedIndex);
                Assert.Equal("+39333111", Conf.phoneNum.Single().contatto);
                Assert.Equal(2u, Conf.mailAdd.Single().group);
                var letta = Conf.readModbus.Single();
                // Each field read back must match what was sent, swap included, which shows that
                // the flags register is decoded field by field.
                Assert.Equal(new[] { 3, 1, 1, 1, 5, 100 }, new[] { letta.tipoRichiesta, letta.tipoDato, letta.swap, letta.uart, letta.address, letta.register });
                Assert.Equal(new[] { 1, 0 }, new[] { Campo<ComboBox>("comboBoxDelta2TipoAl").SelectedIndex, Campo<ComboBox>("comboBoxHours1LogicaAl").SelectedIndex });
            }
        }

        [Fact]
        public void UnitaCheNonRisponde()
        {
            using (var u = UnitaAlriVan())
            {
                // The first unit only serves to connect. When its block ends, the form still
                // thinks it is connected to Porta.
                InLinea(true, "ButtonAvanzata_zgprs2");
            }
            // l'unita' trovata ora tace (risponde a un altro id)
            using (var u = UnitaAlriVan(2))
            {
                // A unit with id 2 on the same port ignores the program's queries. The failed read
                // returns to page 8 and drops the connection state.
                Clic("btnReadCfg");
                var testi = Finestre.ConDialoghi(() => Clic("btnLoadStrum"));
                Messaggio(testi, "Error reading from the unit");
                Assert.Equal(8, Stato);
                Assert.Equal("Not connected", Campo<TextBox>("txtStato").Text);
                // A new configuration still opens while the unit is silent. Only the send to the
                // unit fails.
                Finestre.ConDialoghi(() => Clic("btnNuovaCfg"));
                Campo<CheckBox>("checkSkipResetLog").Checked = true;
                Pagina(20);
                testi = Finestre.ConDialoghi(() => Clic("Btn_InviaCfg"));
                Messaggio(testi, "Error sending to the unit");
            }
        }

        // Il dialogo di un contatto: numero o indirizzo e gruppo.
        static Action<Form> Contatto(string testo, int gruppo)
        {
            // Fills the contact dialog's named fields. First throws if a form without them reaches
            // this compila, which would happen if a plain message box appeared during these
            // clicks.
            return m =>
            {
                Tutti(m).OfType<TextBox>().First(c => c.Name == "txtContatto").Text = testo;
                Tutti(m).OfType<NumericUpDown>().First(c => c.Name == "numGruppo").Value = gruppo;
            };
        }

        void Seleziona(string griglia, int riga)
        {
            // The selection is cleared first, so that exactly one row, the one given, is selected
            // when an edit or delete button acts on the selection.
            var g = Campo<DataGridView>(griglia);
            g.ClearSelection();
            g.Rows[riga].Selected = true;
        }

        [Fact]
        public void Contatti_AggiungiModificaCancella()
        {
            FuoriLinea(false, "ButtonAvanzata_myalarm2");
            // Page 14 holds the phone contacts, and page 15 the mail contacts.
            Pagina(14);
            Rispondi(() => Clic("btnAddContactTel"), Contatto("+39333111", 1));
            Rispondi(() => Clic("btnAddContactTel"), Contatto("+39333222", 2));
            Assert.Equal(new[] { "+39333111", "+39333222" }, Conf.phoneNum.Select(c => c.contatto));
            Assert.Equal(2, Campo<DataGridView>("dataGridViewNumeri").Rows.Count);
            Seleziona("dataGridViewNumeri", 1);
            // The dialog is filled with group 3, yet the assertion below expects 4 to be stored in
            // conf.phoneNum[1].
            Rispondi(() => Clic("btnSetAdmTel"), Contatto("+39333999", 3));
            Assert.Equal("+39333999", Conf.phoneNum[1].contatto);
            Assert.Equal(4u, Conf.phoneNum[1].group);
            Seleziona("dataGridViewNumeri", 0);
            // Deleting row 0 leaves only the edited contact, so the edit replaced the entry in
            // place instead of adding one.
            Clic("btnDeleteTel");
            Assert.Equal("+39333999", Conf.phoneNum.Single().contatto);
            // Annulla non aggiunge nulla
            Rispondi(() => Clic("btnAddContactTel"), Contatto("+39000", 1), DialogResult.Cancel);
            Assert.Single(Conf.phoneNum);
            Pagina(15);
            // The mail list goes through the same add, edit and delete steps as the phone list.
            Rispondi(() => Clic("btnAddContactMail"), Contatto("a@b.it", 2));
            Seleziona("dataGridViewMail", 0);
            Rispondi(() => Clic("btnSetAdmMail"), Contatto("c@d.it", 2));
            Assert.Equal("c@d.it", Conf.mailAdd.Single().contatto);
            Seleziona("dataGridViewMail", 0);
            Clic("btnDeleteMail");
            Assert.Empty(Conf.mailAdd);
        }

        [Fact]
        public void DestinatariAllarmi()
        {
            FuoriLinea(false, "ButtonAvanzata_myalarm2");
            Conf.phoneNum.Add(new Easy_AlriVan.DataTypes.Contact { contatto = "+39333111", group = 1 });
            Conf.mailAdd.Add(new Easy_AlriVan.DataTypes.Contact { contatto = "a@b.it", group = 4 });
            // Page 24 holds the recipients of digital input 1. The recipient dialog lists the
            // phone contacts first, then the mail contacts.
            Pagina(24);
            // il secondo contatto (e-mail, gruppo 4) spuntato
            Rispondi(() => Clic("ButtonDigIn1DestinatariAl"), m => Tutti(m).OfType<CheckedListBox>().Single().SetItemChecked(1, true));
            // Checking only the contact of group 4 leaves DigIn1 at 4, the group of the checked
            // contact.
            Assert.Equal(4u, Conf.DigIn1);
            // annullato: la maschera resta
            Rispondi(() => Clic("ButtonDigIn1DestinatariAl"), m => Tutti(m).OfType<CheckedListBox>().Single().SetItemChecked(0, true), DialogResult.Cancel);
            Assert.Equal(4u, Conf.DigIn1);
            Pagina(17);
            // Page 17 has the log recipients. Checking the phone contact of group 1 sets LogDest
            // to 1.
            Rispondi(() => Clic("ButtonDestinatariLog"), m => Tutti(m).OfType<CheckedListBox>().Single().SetItemChecked(0, true));
            Assert.Equal(1u, Conf.LogDest);
        }

        [Fact]
        public void VariabiliRegistrate_SpazioDelLogger()
        {
            FuoriLinea(true, "ButtonAvanzata_zgprs2");
            Finestre.ConDialoghi(() => Clic("btnNuovaCfg"));
            Pagina(17);
            // The logger is enabled first, and the variables grid holds one row per entry of
            // ListaVariabili.
            Campo<ComboBox>("ComboBoxEnableLogger").SelectedIndex = 1;
            var griglia = Campo<DataGridView>("dataGridViewLogVariabili");
            Assert.Equal(Conf.ListaVariabili.Count, griglia.Rows.Count);
            Assert.Empty(Finestre.ConDialoghi(() => Clic("buttonSelectAllLogger")));
            Assert.True(Conf.ListaVariabili.All(v => v.enable));
            Clic("buttonDeselectAllLogger");
            Assert.True(Conf.ListaVariabili.All(v => !v.enable));
            // tre letture Modbus a 32 bit nel log: le variabili non ci stanno piu' tutte
            for (int i = 0; i < 3; i++)
            {
                var l = new Easy_AlriVan.DataTypes.LetturaModbus { tag = "T" + i, tipoDato = 1 };
                l.setBytes();
                Conf.readModbus.Add(l);
            }
            // readModbus was changed outside the form, so the grid is rebuilt here; otherwise
            // selecting all would not see the new reads.
            Conf.buildDataGridViewLogVariabili(griglia, Conf.ListaVariabili, Conf.readModbus);
            var testi = Finestre.ConDialoghi(() => Clic("buttonSelectAllLogger"));
            Messaggio(testi, "Not enough logger space");
            // When space runs out, select all changes nothing: every variable and every read stays
            // disabled, as they were after deselect all.
            Assert.True(Conf.ListaVariabili.All(v => !v.enable) && Conf.readModbus.All(l => !l.enLog));
        }

        [Fact]
        public void LettureModbus_AggiungiModificaCancella()
        {
            FuoriLinea(true, "ButtonAvanzata_zgprs2");
            // Page 32 holds the Modbus reads.
            Pagina(32);
            Action<Form> campi = m =>
            {
                // The dialog's controls are direct children (m.Controls, not Tutti). The
                // NumericUpDowns, in order, are uart, address, register, request type and data
                // type, which the assertion below maps one to one.
                m.Controls.OfType<TextBox>().Single().Text = "Pompa";
                var n = m.Controls.OfType<NumericUpDown>().ToList();
                n[0].Value = 1; n[1].Value = 7; n[2].Value = 300; n[3].Value = 3; n[4].Value = 1;
            };
            Rispondi(() => Clic("buttonAddModbus"), campi);
            var l = Conf.readModbus.Single();
            Assert.Equal(new object[] { "Pompa", 1, 7, 300, 3, 1, 4 }, new object[] { l.tag, l.uart, l.address, l.register, l.tipoRichiesta, l.tipoDato, l.bytes });
            Assert.Equal(1, Campo<DataGridView>("dataGridViewReadModbus").Rows.Count);
            // Each Modbus read also adds a row to the log variables grid, and deleting it removes
            // that row again.
            Assert.Equal(Conf.ListaVariabili.Count + 1, Campo<DataGridView>("dataGridViewLogVariabili").Rows.Count);
            Seleziona("dataGridViewReadModbus", 0);
            Rispondi(() => Clic("buttonEditModbus"), m => m.Controls.OfType<TextBox>().Single().Text = "Vasca");
            Assert.Equal("Vasca", Conf.readModbus.Single().tag);
            Seleziona("dataGridViewReadModbus", 0);
            Clic("buttonDelModbus");
            Assert.Empty(Conf.readModbus);
            Assert.Equal(Conf.ListaVariabili.Count, Campo<DataGridView>("dataGridViewLogVariabili").Rows.Count);
        }

        [Fact]
        public void Timer_ModificaEAbilitazione()
        {
            FuoriLinea(false, "ButtonAvanzata_myalarm2");
            Finestre.ConDialoghi(() => Clic("btnNuovaCfg"));
            // Page 35 holds the timers.
            Pagina(35);
            // il timer 0 (del logger) e' protetto
            Seleziona("dataGridViewTimers", 0);
            // Editing the logger timer opens no editor, only the protected message.
            Messaggio(Finestre.ConDialoghi(() => Clic("buttonEditTimer")), "This timer is protected");
            // il timer 1: periodico, inizio nel 2025, azione 1 = uscita 1 ON
            Seleziona("dataGridViewTimers", 1);
            var testi = Rispondi(() => Clic("buttonEditTimer"), m =>
            {
                // compila also runs for any message box shown during the edit. Those are skipped
                // here and closed with OK by Rispondi.
                if (!(m is frmTimer)) return;
                var t = typeof(frmTimer);
                // frmTimer's controls are private fields, so each one is read by reflection using
                // its field name.
                Func<string, object> c = n => t.GetField(n, BindingFlags.NonPublic | BindingFlags.Instance).GetValue(m);
                ((ComboBox)c("comboBoxTipologiaTimer")).SelectedIndex = 0;
                ((Button)c("btnAvanti")).PerformClick();
                ((NumericUpDown)c("NumUpDownStartYear")).Value = 25;
                ((ComboBox)c("comboBoxAzione2Out1")).SelectedIndex = 1;
                ((Button)c("btnOK")).PerformClick();
            });
            var timer = (Easy_AlriVan.DataTypes.clsTimerPeriodo)Conf.timers[1];
            // The start is stored as a Unix timestamp and converted back, so the year typed in the
            // dialog must survive the round trip.
            Assert.Equal(2025, Easy_AlriVan.EasyUtil.UnixTimestampToDateTime(timer.start).Year);
            // action1 must be the code of the entry chosen by SelectedIndex 1 in azioniOut1.
            Assert.Equal(Conf.azioniOut1[1].codice, timer.action1);
            // Editing replaces the timer in its slot, so the count does not change.
            Assert.Equal(10, Conf.timers.Count);
            // il 31 aprile da' un errore; il timer resta al suo posto
            var errore = new List<string>();
            Seleziona("dataGridViewTimers", 1);
            Rispondi(() => Clic("buttonEditTimer"), m =>
            {
                Func<string, object> c = n => typeof(frmTimer).GetField(n, BindingFlags.NonPublic | BindingFlags.Instance).GetValue(m);
                ((Button)c("btnAvanti")).PerformClick();
                ((NumericUpDown)c("NumUpDownStartMonth")).Value = 4;
                ((NumericUpDown)c("NumUpDownStartDay")).Value = 31;
                // The error box raised by OK is caught by this nested ConDialoghi. Rispondi's
                // timer is stopped while compila runs, so it cannot take that box.
                errore = Finestre.ConDialoghi(() => ((Button)c("btnOK")).PerformClick());
            });
            // If the dialog is still open, Rispondi closes it with OK. In either case slot 1 must
            // still hold the same object, not a new timer.
            Assert.Contains(errore, t => t.StartsWith("Error"));
            Assert.Same(timer, Conf.timers[1]);
            bool abilitato = timer.enabled;
            Seleziona("dataGridViewTimers", 1);
            Clic("buttonChangeEnableTimer");
            Assert.Equal(!abilitato, ((Easy_AlriVan.DataTypes.clsTimerPeriodo)Conf.timers[1]).enabled);
            // Cell 3 of the timer row shows the enabled flag, and toggling updates both the object
            // and the grid.
            Assert.Equal(!abilitato, Campo<DataGridView>("dataGridViewTimers").Rows[1].Cells[3].Value);
        }

        [Fact]
        public void LogicaDellePagine()
        {
            FuoriLinea(false, "ButtonAvanzata_myalarm2");
            Finestre.ConDialoghi(() => Clic("btnNuovaCfg"));
            // RS485, pesatura, operatore SIM, sincronizzazione, rubrica estesa, caldaia, squillo
            var rs = Campo<ComboBox>("comboBoxRS485_1_abilitazione");
            rs.SelectedIndex = 1;
            Assert.True(Campo<GroupBox>("groupBoxRS485_1").Enabled);
            rs.SelectedIndex = 0;
            Assert.False(Campo<GroupBox>("groupBoxRS485_1").Enabled);
            Campo<ComboBox>("comboBoxPesatura_abil_1").SelectedIndex = 1;
            Campo<NumericUpDown>("numericUpDownPesoVal_1").Value = 5;
            Campo<ComboBox>("comboBoxPesatura_abil_1").SelectedIndex = 0;
            // Disabling weighing resets the value to 1 and locks the field, so the 5 typed before
            // is lost.
            Assert.Equal(1, Campo<NumericUpDown>("numericUpDownPesoVal_1").Value);
            Assert.False(Campo<NumericUpDown>("numericUpDownPesoVal_1").Enabled);
            Campo<ComboBox>("comboOperatoreSIM").SelectedIndex = 1;
            Assert.Equal("ibox.tim.it", Campo<TextBox>("txtApnGprsSIM").Text);
            // Index 1 fills the APN by itself. Index 3 makes the APN field editable.
            Campo<ComboBox>("comboOperatoreSIM").SelectedIndex = 3;
            Assert.False(Campo<TextBox>("txtApnGprsSIM").ReadOnly);
            Campo<ComboBox>("ComboBoxClockSync").SelectedIndex = 1;
            Assert.True(Campo<GroupBox>("groupBoxSincronizzaNTP").Enabled);
            Campo<ComboBox>("comboBoxEnableSimEstesa").SelectedIndex = 1;
            Assert.True(Campo<GroupBox>("GroupBoxRubricaEstesa").Enabled);
            Campo<ComboBox>("comboBoxUnitaMisuraCaldaia").SelectedIndex = 1;
            Assert.Equal("\u00b0F", Campo<TextBox>("textBoxUnitaTemp1").Text);
            Campo<ComboBox>("comboBoxComfortEnableCaldaia").SelectedIndex = 1;
            Assert.True(Campo<GroupBox>("groupBoxComfortCaldaia").Enabled);
            Campo<ComboBox>("comboBoxEnableRing").SelectedIndex = 0;
            // Disabling the ring resets the acknowledgement combo to its first item and disables
            // it.
            Assert.Equal(0, Campo<ComboBox>("comboBoxAckRing").SelectedIndex);
            Assert.False(Campo<ComboBox>("comboBoxAckRing").Enabled);
            // ingresso a impulsi (MyAlarm2): niente rientro
            Campo<ComboBox>("comboBoxDigIn1TipoAl").SelectedIndex = 4;
            Assert.False(Campo<ComboBox>("comboBoxDigIn1EnablRientro").Enabled);
            // comandi veloci: il tempo delle uscite passa a tutti i comandi temporizzati
            var tempo = Campo<NumericUpDown>("NumUpDownTempoFastOut1");
            tempo.Value = 7;
            // The output time is spread on Leave: the protected OnLeave is invoked by reflection
            // to raise it, since setting Value alone does not do it in this test.
            typeof(Control).GetMethod("OnLeave", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(tempo, new object[] { EventArgs.Empty });
            Assert.Equal(7, Campo<NumericUpDown>("numericUpDownDigIn1TempoComandoAl").Value);
            // The same value also reaches conf.timeout1.
            Assert.Equal(7, Conf.timeout1);
            Assert.Equal(Conf.comandiVeloci.Select(a => a.nome), Campo<ComboBox>("ComboBoxFast0").Items.Cast<string>());
        }

        // Pagina 21 (test dal vivo) di un'unita' trovata; la prima lettura e' gia' fatta, il timer dei 2 s fermato.
        void Test(bool zgprs2)
        {
            // A unit must be running. Opening the test page raises no dialog and performs the
            // first read.
            InLinea(zgprs2, zgprs2 ? "ButtonAvanzata_zgprs2" : "ButtonAvanzata_myalarm2");
            Assert.Empty(Finestre.ConDialoghi(() => Clic("btnTestCfg")));
            // Stopping the 2 s timer means later checks see only the first read, unless a test
            // starts the timer again.
            Campo<Timer>("timerTest").Stop();
            Assert.Equal(21, Stato);
        }

        [Fact]
        public void TestDalVivo()
        {
            using (var u = UnitaAlriVan(MyAlarm2))
            {
                Test(false);
                // Each value pins how the first read from the unit's table is shown on page 21,
                // including derived displays such as the GSM progress bar and the led flags.
                Assert.Equal(new DateTime(2024, 6, 15, 10, 30, 5), Campo<DateTimePicker>("dateTimeRTC").Value);
                Assert.Equal("5", Campo<TextBox>("textBoxGSMValue").Text);
                Assert.Equal(71, Campo<ProgressBar>("pBarGSM").Value);
                Assert.True(Campo<bool>("led1_status"));
                Assert.False(Campo<bool>("led2_status"));
                Assert.Equal("1500", Campo<TextBox>("TextBoxTot1").Text);
                Assert.Equal("15", Campo<TextBox>("TextBoxCont1").Text);
                Assert.Equal("45", Campo<TextBox>("TextBoxCont4").Text);
                Assert.Equal("1", Campo<TextBox>("txtboxHours1H").Text);
                Assert.Equal("21.5", Campo<TextBox>("textBoxTemperaturaTest").Text);
                Assert.Equal(4, Campo<NumericUpDown>("NumBoxAnIn1").Value);
                Assert.Equal("356938035643809", Campo<TextBox>("textBoxIMEI").Text);
                Assert.Equal("0000", Campo<TextBox>("textBoxPWTest").Text);
                Assert.Equal(100, Campo<ProgressBar>("pBarTest").Value);
                // il timer rilegge dopo 2 s; Indietro lo ferma
                Campo<TextBox>("textBoxGSMValue").Text = "";
                Campo<Timer>("timerTest").Start();
                Assert.True(Finestre.Attendi(() => Campo<TextBox>("textBoxGSMValue").Text == "5", 3000));
                // Back from the test page stops the timer.
                Clic("btnIndietro");
                Assert.False(Campo<Timer>("timerTest").Enabled);
            }
        }

        [Fact]
        public void TestDalVivo_UnitaCheNonRisponde()
        {
            using (var u = UnitaAlriVan())
            {
                InLinea(true, "ButtonAvanzata_zgprs2");
            }
            using (var u = UnitaAlriVan(2))
            {
                // With the unit silent, the test page does not open: the page stays 8 and the
                // timer is not started.
                var testi = Finestre.ConDialoghi(() => Clic("btnTestCfg"));
                Messaggio(testi, "no answer from the unit");
                Assert.Equal(8, Stato);
                Assert.False(Campo<Timer>("timerTest").Enabled);
            }
        }

        [Fact]
        public void AzioniDiTest()
        {
            using (var u = UnitaAlriVan(MyAlarm2))
            {
                Test(false);
                Campo<DateTimePicker>("dateTimeTestSet").Value = new DateTime(2025, 3, 5, 14, 7, 9);
                Clic("buttonSetOraTest");
                // The command box starts at 9000, and the clock command fills 9001 to 9004: year,
                // month, then day | hour << 8 and minute | second << 8. For example 5 | (14 << 8)
                // = 3589.
                Assert.Equal(new[] { 2025, 3, 5 | (14 << 8), 7 | (9 << 8) }, Enumerable.Range(9001, 4).Select(u.Registro));
                Clic("buttonSetOut1");
                // The MyAlarm2 output command writes 0x40 and 0. The Z-GPRS2 output 2 at the end
                // writes 0 and 4.
                Assert.Equal(new[] { 0x40, 0 }, new[] { u.Registro(9001), u.Registro(9002) });
                Rispondi(() => Clic("buttonSetCont1"), m => Tutti(m).OfType<NumericUpDown>().First().Value = 1234);
                // The counter spans two registers, low word first. 1234 fits in the low word, so
                // the high word is 0.
                Assert.Equal(new[] { 1234, 0 }, new[] { u.Registro(mappa["contatore1"]), u.Registro(mappa["contatore1"] + 1) });
                // con la casella vuota (prima di una lettura) il dialogo parte da 0
                Campo<TextBox>("TextBoxCont1").Text = "";
                // An empty box cannot be parsed, so the dialog starts from 0, and the value typed
                // is still written.
                Rispondi(() => Clic("buttonSetCont1"), m => Tutti(m).OfType<NumericUpDown>().First().Value = 99);
                Assert.Equal(99, u.Registro(mappa["contatore1"]));
                Rispondi(() => Clic("buttonSetTot2"), m => Tutti(m).OfType<NumericUpDown>().First().Value = 70000);
                // 70000 is 65536 + 4464, so the low word holds 70000 & 0xFFFF = 4464 and the high
                // word holds 1.
                Assert.Equal(new[] { 70000 & 0xFFFF, 1 }, new[] { u.Registro(mappa["totalizzatore2"]), u.Registro(mappa["totalizzatore2"] + 1) });
                // la password torna alle ultime 4 cifre dell'IMEI
                Clic("buttonResetPassword");
                // Two ASCII characters per register, high byte first: '3' << 8 | '8' = 0x3338 and
                // '0' << 8 | '9' = 0x3039, the last four digits of the IMEI.
                Assert.Equal(new[] { ('3' << 8) | '8', ('0' << 8) | '9' }, new[] { u.Registro(mappa["password_myalm"]), u.Registro(mappa["password_myalm"] + 1) });
                // The timer is stopped before the form is thrown away in the next block.
                Campo<Timer>("timerTest").Stop();
            }
            // Z-GPRS2: le uscite hanno l'altro comando
            using (var u = UnitaAlriVan())
            {
                // The first form is disposed directly, because Test builds a new one through Avvia
                // and Dispose only cleans up the form held in f.
                f.Dispose();
                Test(true);
                Clic("buttonSetOut2");
                Assert.Equal(new[] { 0, 4 }, new[] { u.Registro(9001), u.Registro(9002) });
                Campo<Timer>("timerTest").Stop();
            }
        }

        [Fact]
        public void PuliziaDelLog_ChiudeIlProgramma()
        {
            using (var u = UnitaAlriVan(MyAlarm2))
            {
                Test(false);
                var testi = Finestre.ConDialoghi(() =>
                {
                    // Clean log locks Home while it works. The program then asks to be closed, so
                    // the wait ends when the form is hidden or disposed, with up to 30 s allowed.
                    Clic("buttonCleanLog");
                    Assert.False(Campo<Button>("ButtonHome").Enabled);
                    Finestre.Attendi(() => f.IsDisposed || !f.Visible, 30000);
                });
                // The three messages are checked separately, since each comes from its own dialog.
                Messaggio(testi, "Please wait");
                Messaggio(testi, "Log cleared");
                Messaggio(testi, "Close the program");
                Assert.True(f.IsDisposed || !f.Visible);
            }
        }

        [Fact]
        public void RubricaSim()
        {
            string esporta = Path.Combine(cartella, "rubrica.mySIM"), importa = Path.Combine(cartella, "nuovi.mySIM");
            // The import file holds one number per line.
            File.WriteAllLines(importa, new[] { "+39444", "+39555" });
            using (var u = UnitaAlriVan(MyAlarm2))
            {
                InLinea(false, "ButtonAvanzata_myalarm2");
                // Page 37 holds the extended SIM phone book, which is enabled first.
                Pagina(37);
                Campo<ComboBox>("comboBoxEnableSimEstesa").SelectedIndex = 1;
                var rubrica = Campo<DataGridView>("dataGridViewSimEstesa");
                Messaggio(Finestre.ConDialoghi(() => Clic("btnLeggiTuttaRubrica")), "SIM phone book read");
                Assert.Equal("+393331234567", Conf.simBook.Single().contatto);
                // The unit starts with one SIM entry. The first grid cell shows its index, 1.
                Assert.Equal(1, rubrica.Rows[0].Cells[0].Value);
                Campo<TextBox>("txtNumeroAggiungereRubrica").Text = "+39111";
                Messaggio(Finestre.ConDialoghi(() => Clic("btnAggiungiRubrica")), "SIM phone book updated");
                Assert.Equal(new[] { 1, 2 }, Conf.simBook.Select(c => c.indice));
                // The low byte of the register after simNumbers counts the SIM entries: 2 after
                // add, 1 after delete, 3 after import and 0 after delete all.
                Assert.Equal(2, u.Registro(mappa["simNumbers"] + 1) & 0xFF);
                Seleziona("dataGridViewSimEstesa", 1);
                Messaggio(Finestre.ConDialoghi(() => Clic("btnCancellaRubrica")), "SIM phone book updated");
                Assert.Equal("+393331234567", Conf.simBook.Single().contatto);
                Assert.Equal(1, u.Registro(mappa["simNumbers"] + 1) & 0xFF);
                Messaggio(Rispondi(() => Clic("ButtonEsportaRubrica"), m => File_(m, esporta)), "Phone book exported");
                // Export writes one number per line, and import appends its numbers after the
                // existing entry.
                Assert.Equal(new[] { "+393331234567" }, File.ReadAllLines(esporta));
                Messaggio(Rispondi(() => Clic("ButtonImportaRubrica"), m => File_(m, importa)), "SIM phone book updated");
                Assert.Equal(new[] { "+393331234567", "+39444", "+39555" }, Conf.simBook.Select(c => c.contatto));
                Assert.Equal(3, u.Registro(mappa["simNumbers"] + 1) & 0xFF);
                Messaggio(Finestre.ConDialoghi(() => Clic("btnCancellaTuttaRubrica")), "SIM phone book updated");
                Assert.Equal(0, u.Registro(mappa["simNumbers"] + 1) & 0xFF);
            }
            // un numero nell'ultima posizione della SIM (2 posizioni)
            using (var u = UnitaAlriVan(MyAlarm2.Concat(new[] { "7283 2", "# @sim 2 +39222" }).ToArray()))
            {
                Messaggio(Finestre.ConDialoghi(() => Clic("btnLeggiTuttaRubrica")), "SIM phone book read");
                Assert.Equal(new[] { "+393331234567", "+39222" }, Conf.simBook.Select(c => c.contatto));
            }
        }

        [Fact]
        public void AggiornamentoFirmware_Stop()
        {
            // MYALM2.BIN: 4064 blocchi da 128 byte, tutti 0xFF (non scritti) tranne il primo; codice 2474 a 520184
            string bin = Path.Combine(cartella, "MYALM2.BIN");
            // 4064 × 128 = 520192 bytes. The build sits 8 bytes before the end, little-endian:
            // 2474 = 0x09AA, so 0xAA comes before 0x09.
            var dati = Enumerable.Repeat((byte)0xFF, 4064 * 128).ToArray();
            // The first two bytes keep the first block from being all 0xFF, so it is sent. The
            // test later reads them back as 0x1234 at 9003, high byte first.
            dati[0] = 0x12; dati[1] = 0x34;
            dati[520184] = 2474 & 0xFF; dati[520185] = 2474 >> 8;
            File.WriteAllBytes(bin, dati);
            using (var u = UnitaAlriVan(MyAlarm2))
            {
                Avvia();
                Dispositivo_(false);
                Finestre.ConDialoghi(() =>
                {
                    // The boot loader button searches like the normal search, then must land on
                    // page 7 instead of 5 or 6.
                    Clic("btnBootLoader_MYALARM");
                    Finestre.Attendi(() => Stato != 4, 20000);
                });
                Assert.Equal(7, Stato);
                Assert.Equal("Connected MyAlarm2 FW:2474", Campo<TextBox>("txtStato").Text);
                // un file con un altro nome non e' accettato
                string altro = Path.Combine(cartella, "ALTRO.BIN");
                File.Copy(bin, altro);
                // The file name is checked, and the send button stays disabled after the wrong
                // file.
                Messaggio(Rispondi(() => Clic("btnSelectFWUpdate"), m => File_(m, altro)), "Wrong firmware file");
                Assert.False(Campo<Button>("btnSendUpdateFw").Enabled);
                Rispondi(() => Clic("btnSelectFWUpdate"), m => File_(m, bin));
                // The build code shown is read from the chosen file.
                Assert.Equal("2474", Campo<TextBox>("txtFwCode").Text);
                Finestre.ConDialoghi(() => Clic("btnSendUpdateFw"));
                // comandi del bootloader, poi il primo blocco; poi Stop
                Assert.True(Finestre.Attendi(() => Campo<int>("firmwareUpdateIndex") > 0, 40000));
                Assert.Equal(new[] { 0, 0, 0x1234 }, new[] { u.Registro(9001), u.Registro(9002), u.Registro(9003) });
                // Stop reports a failed update, stops the update timer and unlocks Home.
                var testi = Finestre.ConDialoghi(() => Clic("stopUpdate"));
                Messaggio(testi, "Firmware update failed");
                Assert.False(Campo<Timer>("timerUpdateFW").Enabled);
                Assert.True(Campo<Button>("ButtonHome").Enabled);
            }
        }

        [Fact]
        public void ModalitaDimostrativa()
        {
            Avvia();
            var demo = Campo<CheckBox>("checkBoxDimostrativa");
            demo.Checked = true;
            Assert.True(soloDimostrativa.All(b => Campo<Button>(b).Enabled));
            // Assert.Same checks that the path field points to the same array object as the demo
            // path, not to an equal copy.
            Assert.Same(Campo<int[]>("path_advanced_myalarm2_dimostrativo"), Campo<int[]>("path_advanced_myalarm2"));
            // xmlParams is static, so the demo switch changes it for the whole program, not just
            // this form.
            Assert.EndsWith("parametriDim.xml", procedura_guidata.xmlParams);
            // Demo mode offers two log types, and normal mode only one.
            Assert.Equal(2, Campo<DataGridViewComboBoxColumn>("dataGridViewTipoLog").Items.Count);
            demo.Checked = false;
            Assert.True(soloDimostrativa.All(b => !Campo<Button>(b).Enabled));
            Assert.Same(Campo<int[]>("path_advanced_myalarm2_vero"), Campo<int[]>("path_advanced_myalarm2"));
            Assert.EndsWith("parametri.xml", procedura_guidata.xmlParams);
            Assert.Single(Campo<DataGridViewComboBoxColumn>("dataGridViewTipoLog").Items);
        }

        [Fact]
        public void ControlloAggiornamenti()
        {
            Avvia();
            string ini = Path.Combine(cartella, "Easy_AlriVan.ini"), xml = Path.Combine(cartella, "agg.xml");
            // The ini file's GENERAL section names the update file and the program name. f.inifile
            // is public, so the path is set directly.
            File.WriteAllLines(ini, new[] { "[GENERAL]", "UPDATE=" + xml, "UPDATE-NAME=EasyAlriVan" });
            f.inifile = ini;
            var menu = Campo<ToolStripMenuItem>("controllaAggiornamentoToolStripMenuItem");
            File.Copy(Path.Combine(Dispositivo.Radice, "stubs", "update", "007.xml"), xml);
            Messaggio(Finestre.ConDialoghi(() => menu.PerformClick()), "up to date");
            // Raising the version text in the update file makes a newer version available. Cancel
            // turns down the update.
            File.WriteAllText(xml, File.ReadAllText(xml).Replace("v100", "v101"));
            Messaggio(Finestre.ConDialoghi(() => menu.PerformClick(), DialogResult.Cancel), "new version");
            // Without the update file, the check reports that it failed.
            File.Delete(xml);
            Messaggio(Finestre.ConDialoghi(() => menu.PerformClick()), "Update check failed");
        }

        [Fact]
        public void Uscita_ConConferma_EasySetup()
        {
            Avvia();
            var esci = Campo<ToolStripMenuItem>("ExitToolStripMenuItem");
            // Cancel in the exit confirmation keeps the form open and visible, while OK closes it.
            Messaggio(Finestre.ConDialoghi(() => esci.PerformClick(), DialogResult.Cancel), "Close the program");
            Assert.False(f.IsDisposed);
            Assert.True(f.Visible);
            Messaggio(Finestre.ConDialoghi(() => esci.PerformClick()), "Close the program");
            Assert.True(f.IsDisposed || !f.Visible);
            // ospitato da EasySetup: resta il solo menu File
            f = new procedura_guidata();
            f.EasySetupInit();
            // EasySetupInit must leave the menu strip with exactly one item, the File menu.
            Assert.Equal(new ToolStripItem[] { Campo<ToolStripMenuItem>("FileToolStripMenuItem1") }, Campo<MenuStrip>("MenuStrip").Items.Cast<ToolStripItem>());
        }
    }
}
