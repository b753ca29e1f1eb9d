/*
 * These tests drive the wizard form through its private fields, which they read by reflection,
 * against a Python Modbus stub that Dispositivo starts on the serial link named by Porta. Each
 * test opens the form and selects the stub's port. It then presses buttons with PerformClick while
 * Finestre.ConDialoghi answers each modal message box with OK and collects its text. The form in f
 * and the temporary folder are shared by the helpers and are released in Dispose. Values the form
 * writes are checked by reading the table the stub saves after its writes.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.IO.Ports;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using EasyZ4RTD2;
using Xunit;

namespace CSTests
{
    /// <summary>
    /// Easy Z-4RTD2 (011): lettura, invio e modifica della configurazione contro il sostituto del modulo su /dev/ttyUSB10.
    /// </summary>
    public class EasyZ4RTD2Tests : IDisposable
    {
        /// <summary>
        /// N is the link suffix given to Dispositivo, so the stub's link is /dev/ttyUSB10, which
        /// matches Porta.
        /// </summary>
        const int N = 10;
        const string Porta = "/dev/ttyUSB10";
        /// <summary>
        /// A Guid makes the folder unique to each test instance, so the table copies from Tabella
        /// never collide; Dispose deletes it recursively.
        /// </summary>
        readonly string cartella = Path.Combine(Path.GetTempPath(), "z4rtd2" + Guid.NewGuid().ToString("N"));
        Procedura_guidata f;

        public EasyZ4RTD2Tests()
        {
            Directory.CreateDirectory(cartella);
        }

        public void Dispose()
        {
            // f is still null when a test fails before it builds the form, so only an existing
            // form is closed and disposed.
            if (f != null)
            {
                f.Close();
                f.Dispose();
            }
            Directory.Delete(cartella, true);
        }

        // La procedura come la crea il suo avvio, con la porta del sostituto scelta nella prima pagina.
        void Apri()
        {
            f = new Procedura_guidata();
            f.Show();
            // Pumping messages lets the shown form run its startup handlers before the port is
            // selected; ComboBox.SelectedItem leaves the selection unchanged for an item that is
            // not in Items.
            Application.DoEvents();
            C<ComboBox>("cmbModbusCom").SelectedItem = Porta;
        }

        // Dopo il riavvio del sostituto: la porta riappare nell'elenco e si sceglie di nuovo.
        void Riscegli()
        {
            var porte = C<ComboBox>("cmbModbusCom");
            // The result of Attendi is ignored, so a port that never reappears within 5 s only
            // shows up as a later failed read.
            Finestre.Attendi(() => porte.Items.Contains(Porta), 5000);
            porte.SelectedItem = Porta;
        }

        static T Campo<T>(object o, string nome)
        {
            // Only private instance fields declared on the runtime type are found; an unknown name
            // makes GetField return null, so this line throws NullReferenceException.
            return (T)o.GetType().GetField(nome, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(o);
        }

        T C<T>(string nome)
        {
            return Campo<T>(f, nome);
        }

        /// <summary>
        /// Tests compare this raw value with the numbers the form stores, e.g. 1 after opening and
        /// 9 after a read.
        /// </summary>
        int Stato { get { return C<int>("stato"); } }

        void Premi(string nome)
        {
            C<Button>(nome).PerformClick();
        }

        List<string> Leggi()
        {
            // Assert.Single in the callers requires exactly one dialog, so an extra message box
            // fails the test.
            return Finestre.ConDialoghi(() => Premi("btnLoadStrum"));
        }

        // La tabella del modulo (stubs/devices/011.regs) con le righe date in piu' (l'ultima vince).
        string Tabella(params string[] righe)
        {
            // The returned path exists, so Dispositivo uses it as given instead of looking under
            // stubs/devices.
            string file = Path.Combine(cartella, "011.regs");
            File.WriteAllLines(file, File.ReadAllLines(Path.Combine(Dispositivo.Radice, "stubs", "devices", "011.regs")).Concat(righe));
            return file;
        }

        [Fact]
        public void LeggeLaConfigurazioneDalModulo()
        {
            using (new Dispositivo("011.regs", N))
            {
                Apri();
                Assert.Equal(1, Stato);
                var testi = Leggi();
                Assert.Contains("Configuration read", Assert.Single(testi));
                Assert.Equal(9, Stato);
                Assert.Equal("Type 2", C<ComboBox>("ComboBoxTipo1").Text);
                Assert.Equal("Unit 2", C<ComboBox>("ComboBoxUnitaMisura1").Text);
                Assert.Equal("1", C<ComboBox>("ComboBoxFiltraggio1").Text);
                Assert.Equal("On", C<ComboBox>("ComboBoxCompensazioneTerzoFilo2").Text);
                Assert.Equal("Disabled", C<ComboBox>("ComboBoxTipo3").Text);
                Assert.Equal("Type 4", C<ComboBox>("ComboBoxTipo4").Text);
                Assert.Equal("7", C<ComboBox>("ComboBoxFiltraggio4").Text);
                Assert.Equal("Preset value", C<ComboBox>("ComboBoxComportamentoGuasto2").Text);
                Assert.Equal(-200, C<NumericUpDown>("NumericUpDownForzaturaVal2").Value);
                Assert.Equal(100, C<NumericUpDown>("NumericUpDownForzaturaVal4").Value);
                Assert.Equal("9600 baud", C<ComboBox>("ComboBoxNewBaud").Text);
                Assert.Equal(5, C<NumericUpDown>("NumericUpDownModbusDelayResponse").Value);
                Assert.Equal(1, C<NumericUpDown>("NumericUpDownModbusNewAddr").Value);
            }
        }

        [Fact]
        public void InviaLaConfigurazioneAlModulo()
        {
            using (var modulo = new Dispositivo("011.regs", N))
            {
                Apri();
                Leggi();
                Premi("btnChangeCfg");
                // SelectedIndex picks a position in each list, not a value.
                C<ComboBox>("ComboBoxTipo3").SelectedIndex = 3;
                C<ComboBox>("ComboBoxComportamentoGuasto4").SelectedIndex = 1;
                C<NumericUpDown>("NumericUpDownForzaturaVal4").Value = -77;
                C<ComboBox>("ComboBoxTipoFloatingPoint").SelectedIndex = 1;
                C<NumericUpDown>("NumericUpDownModbusNewAddr").Value = 5;
                C<ComboBox>("ComboBoxNewParity").SelectedIndex = 2;
                // Avanti must leave the edit page, taking the state to 9, before Invia is pressed.
                Premi("btnAvanti");
                Assert.Equal(9, Stato);
                var testi = Finestre.ConDialoghi(() => Premi("btnSendStrum"));
                Assert.Contains("Configuration sent", Assert.Single(testi));
                // Expected words are composed from the edited values, e.g. 5 * 256 + 2 = 1282, and
                // are compared with the raw registers in the saved table.
                Assert.Equal(5 * 256 + 2, modulo.Registro(34));
                Assert.Equal(2 * 256 + 5, modulo.Registro(35));
                Assert.Equal(2 * 64, modulo.Registro(38));
                Assert.Equal(0x8000 + 4 + 1, modulo.Registro(40));
                // 65536 - 77 = 65459 is -77 written as an unsigned 16-bit word.
                Assert.Equal(65536 - 77, modulo.Registro(44));
                Assert.Equal(0xCCCC, modulo.Registro(28));
            }
        }

        [Fact]
        public void CambiaConfigurazioneEPagine()
        {
            using (new Dispositivo("011.regs", N))
            {
                Apri();
                Leggi();
                Premi("btnChangeCfg");
                Assert.Equal(3, Stato);
                // Each forced-value control is enabled only when its channel's fault behaviour
                // calls for it: channel 2 was read as a preset value, channel 1 was not.
                Assert.True(C<Button>("btnAvanti").Enabled);
                Assert.True(C<NumericUpDown>("NumericUpDownForzaturaVal2").Enabled);
                Assert.False(C<NumericUpDown>("NumericUpDownForzaturaVal1").Enabled);
                // il valore forzato segue il suo comportamento mentre la pagina e' aperta
                C<ComboBox>("ComboBoxComportamentoGuasto1").SelectedIndex = 1;
                Assert.True(C<NumericUpDown>("NumericUpDownForzaturaVal1").Enabled);
                Premi("btnAvanti");
                Assert.Equal(9, Stato);
                Assert.False(C<Button>("btnAvanti").Enabled);
                // From state 9, Indietro returns straight to the first page (state 1), which
                // cannot go further back.
                Premi("btnIndietro");
                Assert.Equal(1, Stato);
                Assert.False(C<Button>("btnIndietro").Enabled);
                Assert.Equal("Not connected", C<TextBox>("txtStato").Text);
            }
        }

        [Fact]
        public void ElencoPorteSiAggiorna()
        {
            f = new Procedura_guidata();
            f.Show();
            var porte = C<ComboBox>("cmbModbusCom");
            // The timer is already running right after Show, and it keeps refreshing the port
            // list.
            Assert.True(C<Timer>("Timer2").Enabled);
            using (new Dispositivo("011.regs", N))
                Assert.True(Finestre.Attendi(() => porte.Items.Contains(Porta), 5000));
            // The stub removes its /dev link on SIGTERM, so after Dispose the port must drop out
            // of the list.
            Assert.True(Finestre.Attendi(() => !porte.Items.Contains(Porta), 5000));
        }

        [Fact]
        public void LetturaConParitaPariODispari()
        {
            using (new Dispositivo("011.regs", N))
            {
                Apri();
                foreach (var p in new[] { Parity.Odd, Parity.Even })
                {
                    // Index 2 selects even parity and index 1 selects odd parity.
                    C<ComboBox>("cmbModbusParity").SelectedIndex = p == Parity.Even ? 2 : 1;
                    Leggi();
                    // Reading mPort inside the private serial object checks the parity that was
                    // actually applied to the SerialPort, not only the combo box.
                    Assert.Equal(p, Campo<SerialPort>(C<Controlli.clsSeriale>("mCom"), "mPort").Parity);
                    // Going back to state 1 lets the next iteration press Leggi again.
                    Premi("btnIndietro");
                }
            }
        }

        [Fact]
        public void LetturaCheFallisce()
        {
            // nessuna risposta all'indirizzo 2
            using (new Dispositivo("011.regs", N))
            {
                Apri();
                // The stub answers only the address it was started with (1 by default), so address
                // 2 gets no reply.
                C<NumericUpDown>("numModbusAddr").Value = 2;
                var testi = Leggi();
                Assert.Contains("Read error", Assert.Single(testi));
                Assert.Equal(1, Stato);
                Assert.True(C<Button>("btnLoadStrum").Enabled);
            }
            // un indice di velocita' (9) fuori dalle voci: errore con il testo dell'eccezione
            using (new Dispositivo(Tabella("35 0x0905"), N))
            {
                // The stub was restarted, so its port has to be found and selected again before
                // reading.
                Riscegli();
                C<NumericUpDown>("numModbusAddr").Value = 1;
                var testi = Leggi();
                // A failed conversion opens two boxes in order: the read error, then the exception
                // text.
                Assert.Equal(2, testi.Count);
                Assert.Contains("Read error", testi[0]);
                Assert.Contains("ArgumentOutOfRangeException", testi[1]);
                Assert.Equal(1, Stato);
            }
        }

        [Fact]
        public void InvioAUnModuloCheNonRisponde()
        {
            // A using block is not used here because this stub has to stop midway while the form
            // stays on state 9 with the loaded configuration.
            var modulo = new Dispositivo("011.regs", N);
            try
            {
                Apri();
                Leggi();
                Premi("btnChangeCfg");
                Premi("btnAvanti");
            }
            finally { modulo.Dispose(); }
            // The second stub answers only address 2, while the form still addresses 1.
            using (modulo = new Dispositivo("011.regs", N, 2))
            {
                Riscegli();
                var testi = Finestre.ConDialoghi(() => Premi("btnSendStrum"));
                Assert.Contains("Send error", Assert.Single(testi));
                // A successful send writes 0xCCCC to register 28, as the send test shows; 0 means
                // that write never happened.
                Assert.Equal(0, modulo.Registro(28));
                Assert.Equal(9, Stato);
                // After the error the form stays on state 9 with Invia enabled, so the send can be
                // tried again.
                Assert.True(C<Button>("btnSendStrum").Enabled);
            }
        }
    }
}
