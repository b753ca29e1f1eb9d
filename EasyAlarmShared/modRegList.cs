using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;

#if EASY_ALRIVAN
namespace Easy_AlriVan
#else
namespace Easy_MyAlarm2
#endif
{
    /// <summary>
    /// Mappa dei registri Modbus del dispositivo, letta da due file CSV (controlli_*.csv: registri dei controlli
    /// della configurazione; reg_modbus_*.csv: gli altri). Ogni riga: etichetta;indirizzo;lunghezza (decimali,
    /// righe vuote e che iniziano con # ignorate). Un'etichetta sconosciuta solleva un'eccezione che la nomina.
    /// </summary>
    public class modRegList
    {
        private Dictionary<string, int[]> registri = new Dictionary<string, int[]>();

        public modRegList(string controlliCsv, string regModbusCsv)
        {
            carica(controlliCsv);
            carica(regModbusCsv);
        }

        private void carica(string file)
        {
            foreach (string riga in File.ReadAllLines(file))
            {
                string r = riga.Trim();
                if (r.Length == 0 || r.StartsWith("#")) continue;
                string[] campi = r.Split(';');
                registri[campi[0].Trim()] = new int[] {
                    int.Parse(campi[1].Trim(), CultureInfo.InvariantCulture),
                    int.Parse(campi[2].Trim(), CultureInfo.InvariantCulture) };
            }
        }

        public int getRegFromLabel(string label)
        {
            return cerca(label)[0];
        }

        public void getReg_LenFromLabel(string label, ref int indirizzo, ref int lunghezza)
        {
            int[] r = cerca(label);
            indirizzo = r[0];
            lunghezza = r[1];
        }

        private int[] cerca(string label)
        {
            int[] r;
            if (!registri.TryGetValue(label, out r)) throw new KeyNotFoundException("Modbus register label not found: " + label);
            return r;
        }
    }
}
