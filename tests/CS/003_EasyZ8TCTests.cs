/*
 * Drives the Easy Z-8TC wizard through its own buttons, and reads its private fields by reflection
 * to check the current page (stato) and the state of its controls. Each test gets a newly shown
 * form, an ini file in its own temporary folder and the default configuration path. Dispose closes
 * the form, answering its exit question, and then deletes the folder. Tests that need a module
 * start a Dispositivo on port number N, serving the module's register table, which Tabella can
 * extend. While a click runs, a timer answers each modal dialog: Finestre.ConDialoghi does this
 * for message boxes and ConFile for Mono's file chooser.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using EasyZ8TC;
using Xunit;

namespace CSTests
{
    /// <summary>
    /// Easy Z-8TC (003): la procedura guidata come la crea il suo avvio, contro il sostituto del modulo su /dev/ttyUSB6.
    /// </summary>
    public class EasyZ8TCTests : IDisposable
    {
        /// <summary>
        /// Port number handed to every Dispositivo; the connection message asserted below names it
        /// as /dev/ttyUSB6.
        /// </summary>
        const int N = 6;
        /// <summary>
        /// A new Guid in the folder name keeps each test's files apart, so a run cannot read a file
        /// left behind by another test.
        /// </summary>
        readonly string cartella = Path.Combine(Path.GetTempPath(), "z8tc" + Guid.NewGuid().ToString("N"));
        readonly Procedura_guidata f;

        public EasyZ8TCTests()
        {
            Directory.CreateDirectory(cartella);
            // default_ini is static, so it outlives the form. It is set again for every test,
            // because FileCheNonSiCaricano points it at a missing file.
            Procedura_guidata.default_ini = Path.Combine(Dispositivo.Uscita, "default.z8tc");
            f = new Procedura_guidata();
            // The ini goes in the temporary folder, so the menu tests write their settings there
            // and not beside the program.
            f.inifile = Path.Combine(cartella, "Easy_Z_8TC.ini");
            f.Show();
            // Lets the form handle the messages queued by Show before the first click.
            Application.DoEvents();
        }

        public void Dispose()
        {
            if (!f.IsDisposed)
            {
                // Closing asks for confirmation (see UscitaConConferma), so it runs inside
                // ConDialoghi, which answers that question with OK.
                Finestre.ConDialoghi(() => f.Close());
                f.Dispose();
            }
            // Recursive delete, because the tests leave ini, table and configuration files in the
            // folder.
            Directory.Delete(cartella, true);
        }

        T C<T>(string nome)
        {
            // Only non-public instance fields are looked up, so this reads the wizard's private
            // controls, the stato page number, ra_tent and wkdir.
            return (T)typeof(Procedura_guidata).GetField(nome, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(f);
        }

        /// <summary>
        /// Number of the wizard page on display. In these tests 1 is the connection page, 2 the
        /// running search, 7 the file page and 10 the input test.
        /// </summary>
        int Stato { get { return C<int>("stato"); } }

        void Premi(string nome)
        {
            C<Button>(nome).PerformClick();
        }

        // La tabella del modulo (stubs/devices/003.regs) con le righe date in piu' (l'ultima vince).
        string Tabella(params string[] righe)
        {
            // Each test writes its own copy into its temporary folder, so changed rows never touch
            // the shared table.
            string file = Path.Combine(cartella, "003.regs");
            // The extra rows are appended after the base table. Rows listing a register already in
            // the table override it, because the last row wins.
            File.WriteAllLines(file, File.ReadAllLines(Path.Combine(Dispositivo.Radice, "stubs", "devices", "003.regs")).Concat(righe));
            return file;
        }

        // Pagina 1 e ricerca automatica, fino a che la ricerca finisce; restituisce i testi dei messaggi.
        List<string> Connetti()
        {
            // Moves from the start page to the connection page, where the search buttons are.
            Premi("btnAvanti");
            return Finestre.ConDialoghi(() =>
            {
                Premi("btnRicercaAut");
                // Page 2 lasts as long as the search runs. The wait ends on whichever page the
                // search leads to, or after two minutes.
                Finestre.Attendi(() => Stato != 2, 120000);
            });
        }

        // La finestra di Mono per scegliere un file riceve il percorso e il pulsante Save/Open; gli altri
        // dialoghi modali si chiudono con OK. Restituisce i testi di questi ultimi.
        static List<string> ConFile(string percorso, Action azione)
        {
            var testi = new List<string>();
            // A WinForms timer ticks on the UI thread. It still ticks while a modal dialog opened
            // by azione runs its own message loop, so it can answer that dialog.
            var t = new Timer { Interval = 100 };
            t.Tick += (s, e) =>
            {
                // The list is copied first, because closing a dialog inside the loop changes
                // Application.OpenForms.
                foreach (Form d in Application.OpenForms.Cast<Form>().Where(x => x.Modal && x.Visible).ToList())
                {
                    var controlli = Tutti(d).ToList();
                    // The file chooser is told apart by a button captioned Save or Open; any other
                    // modal form counts as a message box.
                    var apri = controlli.OfType<Button>().FirstOrDefault(b => b.Text == "Save" || b.Text == "Open");
                    if (apri == null)
                    {
                        testi.Add(string.Join(" ", controlli.OfType<TextBox>().Select(c => c.Text)));
                        // A message box is closed with OK once the text of its text boxes has been
                        // recorded; the tests read the messages from these texts.
                        d.DialogResult = DialogResult.OK;
                        continue;
                    }
                    // The editable drop-down of the file chooser takes the full path, and then the
                    // Save or Open button is pressed.
                    controlli.OfType<ComboBox>().First(c => c.DropDownStyle == ComboBoxStyle.DropDown).Text = percorso;
                    apri.PerformClick();
                }
            };
            t.Start();
            // Stopping the timer in finally keeps it from answering dialogs of later steps, even
            // when azione throws.
            try { azione(); }
            finally { t.Stop(); t.Dispose(); }
            return testi;
        }

        /// <summary>
        /// Depth-first walk over every nested control, parent before its children.
        /// </summary>
        static IEnumerable<Control> Tutti(Control c)
        {
            foreach (Control x in c.Controls)
            {
                yield return x;
                foreach (Control y in Tutti(x)) yield return y;
            }
        }

        /// <summary>
        /// Checks the page after each click, so a wrong page path fails at the first step that
        /// differs.
        /// </summary>
        void Avanti(params int[] pagine)
        {
            foreach (int p in pagine)
            {
                Premi("btnAvanti");
                Assert.Equal(p, Stato);
            }
        }

        void Indietro(params int[] pagine)
        {
            foreach (int p in pagine)
            {
                Premi("btnIndietro");
                Assert.Equal(p, Stato);
            }
        }

        /// <summary>
        /// Auto search against the plain table ends on the file page (7), with the port, address,
        /// baud and parity shown in the message and the test button enabled.
        /// </summary>
        [Fact]
        public void RicercaAutomaticaTrovaIlModulo()
        {
            using (new Dispositivo("003.regs", N))
            {
                var testi = Connetti();
                Assert.Equal(7, Stato);
                Assert.Contains(testi, t => t.Contains("Connected to Z-8TC : /dev/ttyUSB6 Addr : 1 Baud : 2400 Parity : None"));
                Assert.Equal("Connected, firmware 5", C<TextBox>("txtStato").Text);
                Assert.Equal("/dev/ttyUSB6", C<ComboBox>("cmbModbusCom").SelectedItem);
                Assert.True(C<Button>("btnTestCfg").Enabled);
            }
        }

        [Fact]
        public void StopFermaLaRicercaDiUnModuloDiAltroModello()
        {
            // modello 25: il modulo risponde ma non e' uno Z-8TC, la ricerca prosegue
            using (new Dispositivo(Tabella("0 0x1905"), N))
            {
                Premi("btnAvanti");
                Premi("btnRicercaAut");
                // More than three attempts shows that the search keeps going after a module of
                // another model answers, while the page stays 2.
                Assert.True(Finestre.Attendi(() => C<int>("ra_tent") > 3, 10000));
                Assert.Equal(2, Stato);
                Premi("btnStopRicAut");
                int tentativi = C<int>("ra_tent");
                // The condition never holds, so this just waits the full 500 ms; an unchanged
                // ra_tent then proves that no attempt ran after Stop.
                Finestre.Attendi(() => false, 500);
                Assert.Equal(1, Stato);
                Assert.Equal(tentativi, C<int>("ra_tent"));
                Assert.Equal("Not connected", C<TextBox>("txtStato").Text);
            }
        }

        [Fact]
        public void RicercaAccettaIlFirmwareDaOttantaInSu()
        {
            // 0x1885: modello 24, firmware 133; arrotondando alto/256 il modello diventava 25
            using (new Dispositivo(Tabella("0 0x1885"), N))
            {
                // Connetti ends the same way as with the plain table, and the status box shows
                // firmware 133.
                Connetti();
                Assert.Equal(7, Stato);
                Assert.Equal("Connected, firmware 133", C<TextBox>("txtStato").Text);
            }
        }

        /// <summary>
        /// Offline reaches the file page with the buttons that need a module disabled, and allows
        /// only a new configuration or Back.
        /// </summary>
        [Fact]
        public void OfflineApreLaPaginaDeiFileSenzaModulo()
        {
            Premi("btnAvanti");
            Premi("btnOffline");
            Assert.Equal(7, Stato);
            Assert.False(C<Button>("btnTestCfg").Enabled);
            Assert.False(C<Button>("btnLoadStrum").Enabled);
            Assert.True(C<Button>("btnNuovaCfg").Enabled);
            Assert.True(C<Button>("btnIndietro").Enabled);
            Assert.False(C<Button>("btnAvanti").Enabled);
        }

        [Fact]
        public void NuovaConfigurazioneEPagineConAvantiEIndietro()
        {
            Premi("btnAvanti");
            Premi("btnOffline");
            Premi("btnNuovaCfg");
            // New configuration loads the defaults and opens page 3, the first configuration page.
            Assert.Equal(3, Stato);
            Assert.Equal("K", C<ComboBox>("ComboBoxTipo1").Text);
            Assert.Equal("Off", C<ComboBox>("ComboBoxFiltraggio7_8").Text);
            Assert.Equal(1, C<NumericUpDown>("NumericUpDownModbusNewAddr").Value);
            Assert.False(C<NumericUpDown>("NumericUpDownForzaturaVal1").Enabled);

            // il valore preimpostato si abilita con il comportamento "Preset value"
            C<ComboBox>("ComboBoxComportamentoGuasto3").SelectedIndex = 1;
            // The preset value of input 3 is enabled only after behaviour index 1 is chosen; input
            // 4 keeps the default behaviour and stays disabled.
            Avanti(4);
            Assert.True(C<NumericUpDown>("NumericUpDownForzaturaVal3").Enabled);
            Assert.False(C<NumericUpDown>("NumericUpDownForzaturaVal4").Enabled);
            // Page path of a new configuration: 3, 4, 5, 13, 14, 12 and then 6.
            Avanti(5, 13, 14, 12);
            Assert.False(C<NumericUpDown>("NumericUpDownModbusNewAddr").Enabled);
            C<ComboBox>("cmbMBon").SelectedIndex = 1;
            // The new baud box becomes enabled only once page 12 is entered again, not when
            // cmbMBon changes, so the test goes back to page 14 and returns.
            Indietro(14);
            Avanti(12);
            Assert.True(C<ComboBox>("ComboBoxNewBaud").Enabled);
            // Page 6 is the last page (Next disabled). With the default addressing it shows the
            // address DIP switch picture and hides the baud label.
            Avanti(6);
            Assert.False(C<Button>("btnAvanti").Enabled);
            Assert.True(C<PictureBox>("picSwitchAddr1").Visible);
            Assert.False(C<Label>("LabelBaud").Visible);
            // Back retraces the same path down to the connection page.
            Indietro(12, 14, 13, 5, 4, 3, 1);
        }

        [Fact]
        public void SalvaEApreUnFile()
        {
            string file = Path.Combine(cartella, "prova.z8tc");
            Premi("btnAvanti");
            Premi("btnOffline");
            Premi("btnNuovaCfg");
            // Index 2 of the type list is saved as "T,2", so the file keeps both the shown text
            // and the index, as in "INPUT2 TYPE=T,2".
            C<ComboBox>("ComboBoxTipo2").SelectedIndex = 2;
            Avanti(4, 5);
            C<ComboBox>("ComboBoxComportamentoGuasto5").SelectedIndex = 1;
            C<NumericUpDown>("NumericUpDownForzaturaVal5").Value = -123;
            Avanti(13, 14, 12, 6);
            ConFile(file, () => Premi("btnSaveCfgFile"));
            string[] righe = File.ReadAllLines(file);
            Assert.Contains("INPUT2 TYPE=T,2", righe);
            Assert.Contains("FAIL ACTION INPUT5=Preset value,1", righe);
            Assert.Contains("FAIL VAULT INPUT5=-123", righe);
            Assert.Contains("MODBUS BAUD=2400 baud,0", righe);
            // 52 lines in all; a change in the number of saved keys changes this count.
            Assert.Equal(52, righe.Length);

            Indietro(12, 14, 13, 5, 4, 3, 1);
            // After going back to page 1, Offline reopens the file page. The changed values then
            // show that loading really overwrites them.
            Premi("btnOffline");
            C<ComboBox>("ComboBoxTipo2").SelectedIndex = 0;
            C<NumericUpDown>("NumericUpDownForzaturaVal5").Value = 0;
            ConFile(file, () => Premi("btnLoadFile"));
            // A loaded file opens page 9, not page 3 as a new configuration does.
            Assert.Equal(9, Stato);
            Assert.Equal("T", C<ComboBox>("ComboBoxTipo2").Text);
            Assert.Equal(-123, C<NumericUpDown>("NumericUpDownForzaturaVal5").Value);
        }

        [Fact]
        public void FileCheNonSiCaricano()
        {
            // senza il file dei valori predefiniti
            Procedura_guidata.default_ini = Path.Combine(cartella, "manca.z8tc");
            Premi("btnAvanti");
            Premi("btnOffline");
            // Since default_ini was changed after the form was built, the error shows that the
            // defaults file is read when New configuration is pressed.
            var testi = Finestre.ConDialoghi(() => Premi("btnNuovaCfg"));
            Assert.Contains("Error loading the default configuration", testi[0]);
            Premi("btnIndietro");
            Assert.Equal(1, Stato);
            Premi("btnOffline");

            // un file senza una chiave: errore e si resta sulla pagina
            string file = Path.Combine(cartella, "corto.z8tc");
            // Only one key is present, so loading must fail on a missing key.
            File.WriteAllText(file, "[CONFIGURATION]\nMODBUS CONFIGURATION=DIP switch,0\n");
            testi = ConFile(file, () => Premi("btnLoadFile"));
            Assert.Contains("Error loading the file", testi[0]);
            // A file that fails to load keeps the wizard on the file page (7).
            Assert.Equal(7, Stato);
        }

        [Fact]
        public void TestDegliIngressiEStop()
        {
            using (new Dispositivo("003.regs", N))
            {
                Connetti();
                Premi("btnTestCfg");
                Assert.Equal(10, Stato);
                // No dialog may appear while the first reading fills the page; cold junction 8 is
                // the last box the test waits for.
                Assert.Empty(Finestre.ConDialoghi(() => Finestre.Attendi(() => C<TextBox>("TextBoxGiuntofreddo8").Text != "", 10000)));
                Assert.Equal("25.00 °C", C<TextBox>("TextBoxMisuraFloat1").Text);
                Assert.Equal("25.00 °C", C<TextBox>("TextBoxMisuraFloat8").Text);
                Assert.Equal("25 °C", C<TextBox>("TextBoxGiuntofreddo1").Text);
                Assert.True(C<GroupBox>("gboxTestConf8").Enabled);
                // Button2 stops the test, returns to page 1 and stops Timer4, the polling timer.
                Premi("Button2");
                Assert.Equal(1, Stato);
                Assert.False(C<Timer>("Timer4").Enabled);
            }
        }

        [Fact]
        public void TestLeggeOrdineDelleParoleUnitaCanaliEGiuntoFreddo()
        {
            // parole scambiate (57 bit 15), coppia 1-2 in mV, canale 4 spento, giunto freddo -10.0 °C
            using (new Dispositivo(Tabella("57 0x8000", "10 0", "11 0x41C8", "12 0", "13 0x4248", "53 0xE000", "54 0x8000", "27 0xFF9C"), N))
            {
                Connetti();
                Premi("btnTestCfg");
                Assert.Empty(Finestre.ConDialoghi(() => Finestre.Attendi(() => C<TextBox>("TextBoxGiuntofreddo8").Text != "", 10000)));
                // The test is stopped before the checks, so the values asserted are the ones left
                // from the last reading.
                Premi("Button2");
                Assert.Equal("25.00 mV", C<TextBox>("TextBoxMisuraFloat1").Text);
                Assert.Equal("50.00 mV", C<TextBox>("TextBoxMisuraFloat2").Text);
                Assert.True(C<GroupBox>("gboxTestConf3").Enabled);
                // With channel 4 switched off, its group box is disabled while channel 3 stays
                // enabled.
                Assert.False(C<GroupBox>("gboxTestConf4").Enabled);
                Assert.Equal("-10 °C", C<TextBox>("TextBoxGiuntofreddo2").Text);
            }
        }

        [Fact]
        public void TestSiFermaSeIlModuloNonRisponde()
        {
            // Not in a using block, because the module must go away in the middle of the test
            // while the form keeps polling.
            var modulo = new Dispositivo("003.regs", N);
            try
            {
                Connetti();
                Premi("btnTestCfg");
                Assert.Empty(Finestre.ConDialoghi(() => Finestre.Attendi(() => C<TextBox>("TextBoxGiuntofreddo8").Text != "", 10000)));
            }
            finally { modulo.Dispose(); }
            // lo stesso modulo ora risponde a un altro indirizzo
            using (new Dispositivo("003.regs", N, 2))
            {
                // The new module answers only at address 2, so the form's requests to address 1
                // get no answer. The form must show a message, stop Timer4 and go back to page 1
                // by itself.
                var testi = Finestre.ConDialoghi(() => Finestre.Attendi(() => Stato == 1, 10000));
                Assert.Equal(1, Stato);
                Assert.Contains(testi, t => t.Contains("The module does not answer"));
                Assert.False(C<Timer>("Timer4").Enabled);
                Assert.Equal("Not connected", C<TextBox>("txtStato").Text);
            }
        }

        [Fact]
        public void CartellaDiLavoro()
        {
            // The working folder written in the ini must survive the menu dialog when it is
            // answered with OK, both in the ini and in the form's wkdir field.
            clsINI.INI_SCRIVI(f.inifile, "GENERAL", "WORKING DIR", cartella);
            Finestre.ConDialoghi(() => C<ToolStripMenuItem>("ToolStripMenuItem1").PerformClick());
            Assert.Equal(cartella, clsINI.INI_LEGGI(f.inifile, "GENERAL", "WORKING DIR", ""));
            Assert.Equal(cartella, C<string>("wkdir"));
        }

        [Fact]
        public void ControlloAggiornamenti()
        {
            clsINI.INI_SCRIVI(f.inifile, "GENERAL", "UPDATE", Path.Combine(Dispositivo.Radice, "stubs", "update", "003.xml"));
            clsINI.INI_SCRIVI(f.inifile, "GENERAL", "UPDATE-NAME", "EasyZ8TC");
            var testi = Finestre.ConDialoghi(() => C<ToolStripMenuItem>("ControllaAggiornamentoToolStripMenuItem").PerformClick());
            // The version file in the stubs folder gives exactly one message, saying no update is
            // needed.
            Assert.Contains("The program is up to date", Assert.Single(testi));
        }

        [Fact]
        public void AggiornamentoNuovoOFileMancante()
        {
            string xml = Path.Combine(cartella, "agg.xml");
            // v900 is taken as newer than the program. The offer is answered with Cancel.
            File.WriteAllText(xml, "<EasyZ8TC><version>v900</version><url>https://update.invalid/x</url></EasyZ8TC>");
            clsINI.INI_SCRIVI(f.inifile, "GENERAL", "UPDATE", xml);
            clsINI.INI_SCRIVI(f.inifile, "GENERAL", "UPDATE-NAME", "EasyZ8TC");
            var menu = C<ToolStripMenuItem>("ControllaAggiornamentoToolStripMenuItem");
            var testi = Finestre.ConDialoghi(() => menu.PerformClick(), DialogResult.Cancel);
            Assert.Contains("A new version is available", Assert.Single(testi));

            // With the version file gone, the same menu item reports a failure instead of a
            // version.
            File.Delete(xml);
            testi = Finestre.ConDialoghi(() => menu.PerformClick());
            Assert.Contains("Update check failed", testi[0]);
        }

        [Fact]
        public void UscitaConConferma()
        {
            // Cancel at the exit question keeps the form shown; OK lets it close.
            var testi = Finestre.ConDialoghi(() => f.Close(), DialogResult.Cancel);
            Assert.Contains("Exit the program?", Assert.Single(testi));
            Assert.True(f.Visible);
            Finestre.ConDialoghi(() => f.Close());
            Assert.True(f.IsDisposed || !f.Visible);
        }
    }
}
