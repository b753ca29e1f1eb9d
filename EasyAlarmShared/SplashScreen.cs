using System;
using System.Drawing;
using System.Windows.Forms;

#if EASY_ALRIVAN
namespace Easy_AlriVan
#else
namespace Easy_MyAlarm2
#endif
{
    /// <summary>
    /// Finestra di avvio senza bordi con il nome e la versione del programma, mostrata mentre il form principale
    /// si costruisce. 006 la fa girare su un suo thread (Application.Run) e la chiude con KillMe via Invoke;
    /// 007 la mostra e la nasconde (Show/Hide).
    /// </summary>
    public class SplashScreen : Form
    {
        private Timer aggiorna;

        public SplashScreen() : this(0) { }

        /// <param name="refresh">ms tra due ridisegni (0: nessuno)</param>
        public SplashScreen(int refresh)
        {
            FormBorderStyle = FormBorderStyle.None;
            StartPosition = FormStartPosition.CenterScreen;
            ShowInTaskbar = false;
            Size = new Size(360, 120);
            BackColor = Color.White;
            Label nome = new Label();
            nome.Dock = DockStyle.Fill;
            nome.TextAlign = ContentAlignment.MiddleCenter;
            nome.Font = new Font(FontFamily.GenericSansSerif, 14f, FontStyle.Bold);
            nome.Text = System.Reflection.Assembly.GetExecutingAssembly().GetName().Name + Environment.NewLine + "v" + System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString(3);
            Controls.Add(nome);
            if (refresh > 0)
            {
                aggiorna = new Timer();
                aggiorna.Interval = refresh;
                aggiorna.Tick += delegate { Refresh(); };
                aggiorna.Start();
            }
        }

        /// <summary>Chiude la finestra (sul suo thread).</summary>
        public void KillMe(object sender, EventArgs e)
        {
            if (aggiorna != null) aggiorna.Stop();
            Close();
        }
    }
}
