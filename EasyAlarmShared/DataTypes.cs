using System.Collections.Generic;

// Tipi di dati comuni a Easy MyAlarm2 (006) e Easy AlriVan (007): lo stesso file e' compilato in
// entrambi i progetti, nel namespace di ciascuno (007 definisce EASY_ALRIVAN).
#if EASY_ALRIVAN
namespace Easy_AlriVan.DataTypes
#else
namespace Easy_MyAlarm2.DataTypes
#endif
{
    /// <summary>
    /// Timer del dispositivo: 0 periodico (clsTimerPeriodo), 1 a calendario (clsTimerCalendario).
    /// </summary>
    public interface iTimer
    {
        int getTimerType();
        string getlabel();
        bool getProtection();
    }

    /// <summary>
    /// Timer periodico: start/stop in secondi unix, slotTime e offset in secondi.
    /// Il bit 0x8000 di flags e' l'abilitazione.
    /// </summary>
    public class clsTimerPeriodo : iTimer
    {
        public string label;
        public uint start, stop;
        public uint slotTime, offset;
        public int slots, subslots, flags, runLogLevel;
        public uint action1, action2;
        public bool enabled;
        bool protetto;

        public clsTimerPeriodo(string label)
        {
            this.label = label;
        }

        public int getTimerType() { return 0; }
        public string getlabel() { return label; }
        public bool getProtection() { return protetto; }
        public void setProtection(bool p) { protetto = p; }

        public void setEnabled(bool en)
        {
            enabled = en;
            if (en) flags |= 0x8000; else flags &= ~0x8000;
        }
    }

    /// <summary>
    /// Timer a calendario: per ogni giorno 4 coppie [accensione, spegnimento] in minuti dalla mezzanotte.
    /// </summary>
    public class clsTimerCalendario : iTimer
    {
        public string label;
        public uint start, stop;
        public int flags, runLogLevel;
        public uint action1, action2;
        public int[,] lun_act = new int[4, 2], mar_act = new int[4, 2], mer_act = new int[4, 2], gio_act = new int[4, 2],
            ven_act = new int[4, 2], sab_act = new int[4, 2], dom_act = new int[4, 2];
        public bool enabled;
        bool protetto;

        public clsTimerCalendario(string label)
        {
            this.label = label;
        }

        public int getTimerType() { return 1; }
        public string getlabel() { return label; }
        public bool getProtection() { return protetto; }
        public void setProtection(bool p) { protetto = p; }

        public void setEnabled(bool en)
        {
            enabled = en;
            if (en) flags |= 0x8000; else flags &= ~0x8000;
        }

        /// <summary>Le 7 tabelle giornaliere, da lunedi' a domenica.</summary>
        public int[][,] giorni()
        {
            return new int[][,] { lun_act, mar_act, mer_act, gio_act, ven_act, sab_act, dom_act };
        }
    }

    /// <summary>Una riga del calendario: giorno 0 (lunedi') ... 6 (domenica), ora di accensione e di spegnimento.</summary>
    public class clsActionCalendar
    {
        public int day, hourON, minuteON, hourOFF, minuteOFF;

        public clsActionCalendar(int day, int hourON, int minuteON, int hourOFF, int minuteOFF)
        {
            this.day = day;
            this.hourON = hourON;
            this.minuteON = minuteON;
            this.hourOFF = hourOFF;
            this.minuteOFF = minuteOFF;
        }
    }

    /// <summary>
    /// Contatto: numero o indirizzo e-mail, gruppi di destinatari (maschera di bit, mai 0 per un contatto valido),
    /// posizione nella rubrica della SIM (indice) e posizione riservata.
    /// </summary>
    public class Contact
    {
        public string contatto = "";
        public uint group;
        public int indice;
        public bool reserved;
    }

    /// <summary>Variabile registrabile dal logger: nome mostrato, etichetta dei registri, abilitazione.</summary>
    public class Variable
    {
        public string nome;
        public string label;
        public bool enable;
        public int bytes;
    }

    /// <summary>Lettura Modbus master (Z-GPRS2): richiesta periodica a uno slave sulla RS485.</summary>
    public class LetturaModbus
    {
        public int uart, address, tipoRichiesta, tipoDato, register, polltime, swap;
        public string tag = "";
        public bool enLog;
        public int bytes;

        /// <summary>Byte occupati nel log: tipo dato 0 = 16 bit, altrimenti 32 bit.</summary>
        public void setBytes()
        {
            bytes = tipoDato == 0 ? 2 : 4;
        }
    }

    /// <summary>Voce di una lista di azioni o comandi (file parametri): nome, codice, con tempo.</summary>
    public class Azione
    {
        public string nome;
        public uint codice;
        public bool temporizzata;

        public override string ToString() { return nome; }
    }

    /// <summary>Tipo degli ingressi digitali (comboBoxTipoDigIn).</summary>
    public enum eTipoIngressi
    {
        impulsi = 0,
        livelli = 1
    }

    /// <summary>Azioni sulle uscite: la voce 0 di ogni lista, nessuna azione.</summary>
    public enum eAzioniOut
    {
        diseccita = 0
    }

    public enum Giorni
    {
        LUNEDì, MARTEDì, MERCOLEDì, GIOVEDì, VENERDì, SABATO, DOMENICA
    }
}
