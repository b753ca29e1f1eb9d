using System;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Threading;
using System.Windows.Forms;
using Xunit;

// I test non girano in parallelo: condividono le porte /dev/ttyUSB<N> e lo schermo.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace CSTests
{
    /// <summary>
    /// Avvia il sostituto del modulo (stubs/modbus_slave.py) con una tabella di registri su /dev/ttyUSB&lt;n&gt;
    /// e lo ferma a Dispose; Registro legge la tabella salvata dopo le scritture.
    /// </summary>
    public sealed class Dispositivo : IDisposable
    {
        public readonly string Porta;
        readonly string salvataggio = Path.GetTempFileName();
        readonly string tabellaModificata = Path.GetTempFileName();
        readonly Process processo;
        bool fermato;

        public static string Radice
        {
            get
            {
                return typeof(Dispositivo).Assembly.GetCustomAttributes(typeof(AssemblyMetadataAttribute), false)
                    .Cast<AssemblyMetadataAttribute>().First(a => a.Key == "Radice").Value;
            }
        }

        /// <summary>La cartella dei test compilati (l'host dei test sta altrove).</summary>
        public static string Uscita
        {
            get { return Path.GetDirectoryName(typeof(Dispositivo).Assembly.Location); }
        }

        /// <param name="stub">il sostituto in stubs/ (myalarm2_slave.py per le unita' MyAlarm2)</param>
        /// <param name="righe">righe aggiunte in fondo alla tabella (l'ultima vince)</param>
        public Dispositivo(string tabella, int n = 0, int indirizzo = 1, string stub = "modbus_slave.py", params string[] righe)
        {
            Porta = "/dev/ttyUSB" + n;
            string file = File.Exists(tabella) ? tabella : Path.Combine(Radice, "stubs", "devices", tabella);
            if (righe.Length > 0)
            {
                File.WriteAllLines(tabellaModificata, File.ReadAllLines(file).Concat(righe));
                file = tabellaModificata;
            }
            processo = Process.Start(new ProcessStartInfo("python3", string.Format("\"{0}\" --table \"{1}\" --link {2} --address {3} --save \"{4}\"",
                Path.Combine(Radice, "stubs", stub), file, Porta, indirizzo, salvataggio)) { UseShellExecute = false });
            for (int i = 0; i < 100 && (!File.Exists(Porta) || new FileInfo(salvataggio).Length == 0); i++)
                Thread.Sleep(50);
        }

        /// <summary>Valore del registro nella tabella salvata dal sostituto (-1 se manca).</summary>
        public int Registro(int indirizzo)
        {
            foreach (string riga in File.ReadAllLines(salvataggio))
            {
                string[] campi = riga.Split(' ');
                if (int.Parse(campi[0]) == indirizzo) return int.Parse(campi[1]);
            }
            return -1;
        }

        public void Dispose()
        {
            if (fermato) return;
            fermato = true;
            Termina(processo);
            File.Delete(salvataggio);
            File.Delete(tabellaModificata);
        }

        // Segnali e collegamenti con le chiamate di sistema: un processo "kill" o "ln" per ognuno, a centinaia in una
        // esecuzione, a volte fa cadere l'host dei test sotto Mono.
        [DllImport("libc")] static extern int kill(int pid, int sig);
        [DllImport("libc")] static extern int symlink(string origine, string collegamento);
        [DllImport("libc")] static extern int unlink(string percorso);

        /// <summary>Ferma un sostituto con SIGTERM (toglie il suo collegamento /dev/ttyUSB&lt;n&gt; e salva) e ne attende la fine.</summary>
        public static void Termina(Process p)
        {
            if (!p.HasExited)
            {
                kill(p.Id, 15);
                p.WaitForExit(3000);
            }
            p.Dispose();
        }

        /// <summary>
        /// I programmi cercano default/ accanto all'eseguibile, che qui e' l'host dei test: lo si collega a default/
        /// dell'uscita dei test, dove le parti copiano i loro file.
        /// </summary>
        public static void CollegaDefault()
        {
            string d = Path.Combine(Application.StartupPath, "default");
            unlink(d);
            symlink(Path.Combine(Uscita, "default"), d);
        }
    }
}
