using System;
using System.Xml;

#if EASY_ALRIVAN
namespace Easy_AlriVan
#else
namespace Easy_MyAlarm2
#endif
{
    /// <summary>
    /// File di configurazione XML a tre livelli sotto la radice: &lt;radice&gt;&lt;sezione&gt;&lt;sottosezione&gt;&lt;chiave&gt;valore.
    /// In lettura document e' null quando il file non si legge o la radice non e' quella attesa
    /// (nome del modello e versione del programma); in scrittura parte un documento nuovo, salvato dal chiamante.
    /// </summary>
    public class clsXml
    {
        public XmlDocument document;
        public string nomeDoc;

        public clsXml(string path, string radice, bool scrittura)
        {
            nomeDoc = path;
            document = new XmlDocument();
            if (scrittura)
            {
                document.AppendChild(document.CreateXmlDeclaration("1.0", "utf-8", null));
                document.AppendChild(document.CreateElement(radice));
                return;
            }
            try
            {
                document.Load(path);
                if (document.DocumentElement == null || document.DocumentElement.Name != radice) document = null;
            }
            catch (Exception)
            {
                document = null;
            }
        }

        /// <summary>Testo di radice/sezione/sottosezione/chiave, "" se manca.</summary>
        public string xmlRead(string sezione, string sottosezione, string chiave)
        {
            XmlNode n = nodo(sezione, sottosezione, chiave, false);
            return n == null ? "" : n.InnerText;
        }

        /// <summary>Scrive il valore, creando i nodi che mancano se crea e' true.</summary>
        public void xmlWrite(string sezione, string sottosezione, string chiave, string valore, bool crea)
        {
            XmlElement n = (XmlElement)nodo(sezione, sottosezione, chiave, crea);
            if (n == null) return;
            if (string.IsNullOrEmpty(valore)) n.IsEmpty = true;
            else n.InnerText = valore;
        }

        /// <summary>True se la sezione esiste sotto la radice.</summary>
        public bool esisteSezione(string sezione)
        {
            return document != null && document.DocumentElement[sezione] != null;
        }

        private XmlNode nodo(string sezione, string sottosezione, string chiave, bool crea)
        {
            if (document == null) return null;
            XmlNode n = document.DocumentElement;
            foreach (string nome in new string[] { sezione, sottosezione, chiave })
            {
                XmlNode figlio = n[nome];
                if (figlio == null)
                {
                    if (!crea) return null;
                    figlio = n.AppendChild(document.CreateElement(nome));
                }
                n = figlio;
            }
            return n;
        }
    }
}
