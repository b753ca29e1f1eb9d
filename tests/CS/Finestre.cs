using System;
using System.Collections.Generic;
using System.Linq;
using System.Threading;
using System.Windows.Forms;

namespace CSTests
{
    /// <summary>
    /// Per i test che passano dalle finestre: risponde ai dialoghi modali che un'azione apre e attende,
    /// facendo girare i messaggi, che una condizione si avveri.
    /// </summary>
    public static class Finestre
    {
        /// <summary>
        /// Esegue azione; ogni finestra modale che si apre nel frattempo riceve la risposta data e si chiude.
        /// Restituisce i testi (titolo e controlli) delle finestre chiuse, nell'ordine.
        /// </summary>
        public static List<string> ConDialoghi(Action azione, DialogResult risposta = DialogResult.OK)
        {
            var testi = new List<string>();
            var t = new System.Windows.Forms.Timer { Interval = 100 };
            t.Tick += (s, e) =>
            {
                foreach (Form f in Application.OpenForms.Cast<Form>().ToList())
                    if (f.Modal && f.Visible)
                    {
                        testi.Add(f.Text + ": " + TestoDi(f));
                        f.DialogResult = risposta;
                    }
            };
            t.Start();
            try { azione(); }
            finally { t.Stop(); t.Dispose(); }
            return testi;
        }

        /// <summary>Fa girare i messaggi finche' condizione e' vera o passano ms millisecondi.</summary>
        public static bool Attendi(Func<bool> condizione, int ms = 10000)
        {
            DateTime fine = DateTime.Now.AddMilliseconds(ms);
            while (!condizione() && DateTime.Now < fine)
            {
                Application.DoEvents();
                Thread.Sleep(10);
            }
            return condizione();
        }

        static string TestoDi(Control c)
        {
            string s = "";
            foreach (Control figlio in c.Controls)
            {
                if (figlio is TextBox || figlio is Label) s += figlio.Text + " ";
                s += TestoDi(figlio);
            }
            return s;
        }
    }
}
