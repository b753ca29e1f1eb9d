using System;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Reflection;
using System.Text;
using System.Windows.Forms;
using System.Xml;

#if EASY_ALRIVAN
namespace Easy_AlriVan
#else
namespace Easy_MyAlarm2
#endif
{
    /// <summary>
    /// Conversioni tra valori e registri Modbus, messaggi, controllo aggiornamenti, help e info.
    /// Registri: valori a 32 bit (e float) con la parola bassa per prima, r[off] = bit 0-15;
    /// testi 2 caratteri per registro, il primo nel byte alto, chiusi dal primo byte 0.
    /// </summary>
    public static class EasyUtil
    {
        // giorni della settimana (etichette dei case) e azioni delle righe del calendario
        public const int Lunedì = 0, Martedì = 1, Mercoledì = 2, Giovedì = 3, Venerdì = 4, Sabato = 5, Domenica = 6;
        public const int ACTION_HOUR_ON = 0, ACTION_HOUR_OFF = 1;

        static readonly DateTime epoca = new DateTime(1970, 1, 1, 0, 0, 0);

        #region registri

        public static int[] Uint32ToRegistro(uint valore)
        {
            int[] r = new int[2];
            Uint32ToRegistro(valore, ref r, 0);
            return r;
        }

        public static void Uint32ToRegistro(uint valore, ref int[] r, int off = 0)
        {
            allunga(ref r, off + 2);
            r[off] = (int)(valore & 0xFFFF);
            r[off + 1] = (int)(valore >> 16);
        }

        public static void int32ToRegistro(int valore, ref int[] r, int off = 0)
        {
            Uint32ToRegistro(unchecked((uint)valore), ref r, off);
        }

        public static uint registroToUInt32(ref int[] r, int off = 0)
        {
            return (uint)(r[off] & 0xFFFF) | ((uint)(r[off + 1] & 0xFFFF) << 16);
        }

        public static int registroToInt32(ref int[] r, int off = 0)
        {
            return unchecked((int)registroToUInt32(ref r, off));
        }

        /// <summary>Testo in nRegs registri a partire da r[0]; si ferma al primo byte 0.</summary>
        public static string registroToStringa(int nRegs, ref int[] r)
        {
            StringBuilder s = new StringBuilder();
            for (int i = 0; i < nRegs && i < r.Length; i++)
            {
                int alto = (r[i] >> 8) & 0xFF, basso = r[i] & 0xFF;
                if (alto == 0) break;
                s.Append((char)alto);
                if (basso == 0) break;
                s.Append((char)basso);
            }
            return s.ToString();
        }

        /// <summary>Testo in r, ridimensionato a nRegs registri: completato con zeri, tagliato se piu' lungo.</summary>
        public static void stringaToRegistro(string s, int nRegs, ref int[] r)
        {
            r = new int[nRegs];
            stringaToRegistro(s, nRegs, ref r, 0);
        }

        /// <summary>Testo in r[off] ... r[off + nRegs - 1] (r allungato se serve).</summary>
        public static void stringaToRegistro(string s, int nRegs, ref int[] r, int off)
        {
            allunga(ref r, off + nRegs);
            if (s == null) s = "";
            for (int i = 0; i < nRegs; i++)
            {
                int alto = 2 * i < s.Length ? (s[2 * i] & 0xFF) : 0;
                int basso = 2 * i + 1 < s.Length ? (s[2 * i + 1] & 0xFF) : 0;
                r[off + i] = (alto << 8) | basso;
            }
        }

        /// <summary>r con n elementi: nuovi a zero, o con il contenuto di prima se keep.</summary>
        public static void redim(ref int[] r, int n, bool keep = false)
        {
            if (keep && r != null) Array.Resize(ref r, n);
            else r = new int[n];
        }

        private static void allunga(ref int[] r, int n)
        {
            if (r == null) r = new int[n];
            else if (r.Length < n) Array.Resize(ref r, n);
        }

        public static int power(int b, decimal e)
        {
            return (int)Math.Pow(b, (double)e);
        }

        /// <summary>Valore negativo a 16 bit nel registro: v &lt; 0 diventa 0x10000 + v.</summary>
        public static int Int32_To_UnsignedShort(int v)
        {
            return v < 0 ? 0x10000 + v : v;
        }

        public static float regToFloat(ref int[] r, int off)
        {
            return BitConverter.ToSingle(BitConverter.GetBytes(registroToUInt32(ref r, off)), 0);
        }

        /// <summary>Float (IEEE, 2 registri) diviso per scala nel campo numerico.</summary>
        public static void floatRegisterToNumeric(ref int[] r, ref NumericUpDown n, int off, int scala)
        {
            n.Value = (decimal)regToFloat(ref r, off) / scala;
        }

        /// <summary>Valore del campo numerico per scala come float (IEEE, 2 registri).</summary>
        public static void numericToFloatRegister(ref int[] r, ref NumericUpDown n, int off, int scala)
        {
            float f = (float)(n.Value * scala);
            Uint32ToRegistro(BitConverter.ToUInt32(BitConverter.GetBytes(f), 0), ref r, off);
        }

        public static DateTime UnixTimestampToDateTime(double secondi)
        {
            return epoca.AddSeconds(secondi);
        }

        public static double DateTimeToUnixTimestamp(DateTime d)
        {
            return (d - epoca).TotalSeconds;
        }

        #endregion

        #region messaggi

        public static void visualizzaMsg(string m, Form f)
        {
            messaggio(1, m, f);
        }

        public static void visualizzaMsgErrore(string m, Form f, Exception ex = null)
        {
            messaggio(0, ex == null ? m : m + Environment.NewLine + ex.Message, f);
        }

        /// <summary>Domanda con OK e Annulla: true su OK.</summary>
        public static bool visualizzaConfermaMsg(string m, Form f)
        {
            return messaggio(2, m, f) == DialogResult.OK;
        }

        private static DialogResult messaggio(int modo, string m, Form f)
        {
            FormVisualizzaMessaggio msg = f == null
                ? new FormVisualizzaMessaggio(modo, m, Point.Empty, Screen.PrimaryScreen.Bounds.Size)
                : new FormVisualizzaMessaggio(modo, m, f.Location, f.Size);
            return msg.ShowDialog();
        }

        #endregion

        /// <summary>
        /// Ricerca offline: il dispositivo non e' collegato, non c'e' nulla da inviare (i pulsanti d'invio sono spenti).
        /// </summary>
        public static bool ricercaOffline()
        {
            return false;
        }

        /// <summary>
        /// Controllo aggiornamenti: ini GENERAL/UPDATE = percorso o indirizzo di un XML la cui radice e' GENERAL/UPDATE-NAME,
        /// con &lt;version&gt;vXYZ&lt;/version&gt; e &lt;url&gt;; se e' piu' nuova della versione del programma, chiede e apre l'url.
        /// </summary>
        public static void checkVersione(string ini, Form f)
        {
            try
            {
                Version versione = null;
                string url = "";
                XmlDocument doc = new XmlDocument();
                doc.Load(clsINI.INI_LEGGI(ini, "GENERAL", "UPDATE", ""));
                if (doc.DocumentElement.Name == clsINI.INI_LEGGI(ini, "GENERAL", "UPDATE-NAME", ""))
                {
                    string v = doc.DocumentElement["version"].InnerText.Trim();
                    versione = new Version(int.Parse(v.Substring(1, 1)), int.Parse(v.Substring(2, 1)), int.Parse(v.Substring(3, 1)), 0);
                    if (doc.DocumentElement["url"] != null) url = doc.DocumentElement["url"].InnerText.Trim();
                }
                Version attuale = Assembly.GetExecutingAssembly().GetName().Version;
                if (attuale.CompareTo(versione) < 0)
                {
                    if (visualizzaConfermaMsg(Properties.Resources.nuovaVersione, f)) Process.Start(url);
                }
                else
                {
                    visualizzaMsg(Properties.Resources.versioneAggiornata, f);
                }
            }
            catch (Exception ex)
            {
                visualizzaMsgErrore(Properties.Resources.Aggiornamento, f, ex);
            }
        }

        /// <summary>
        /// Help della pagina: file Resources.HelpFile accanto al programma, argomento = ini HELP-&lt;cult&gt;/&lt;stato&gt;.
        /// </summary>
        public static void showHelp(string cult, int stato, Form f, string ini)
        {
            string help = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), Properties.Resources.HelpFile);
            try
            {
                string argomento = clsINI.INI_LEGGI(ini, "HELP-" + cult, string.Format("{0}", stato), "");
                Help.ShowHelp(f, help, HelpNavigator.KeywordIndex, argomento);
            }
            catch (Exception ex)
            {
                visualizzaMsgErrore(Properties.Resources.HelpFile, f, ex);
            }
        }

        /// <summary>Informazioni sul programma: nome e versione.</summary>
        public static void showInfo()
        {
            AssemblyName a = Assembly.GetExecutingAssembly().GetName();
            visualizzaMsg(a.Name + Environment.NewLine + "v" + a.Version.ToString(3), null);
        }
    }
}
