using System;

#if EASY_ALRIVAN
namespace Easy_AlriVan.Exceptions
#else
namespace Easy_MyAlarm2.Exceptions
#endif
{
    /// <summary>Errore nella lettura di un file di configurazione: il messaggio viene mostrato all'utente.</summary>
    public class LetturaFileException : Exception
    {
        public LetturaFileException(string messaggio) : base(messaggio) { }
    }

    /// <summary>Errore nella scrittura di un file di configurazione.</summary>
    public class ScritturaFileException : Exception
    {
        public ScritturaFileException(string messaggio) : base(messaggio) { }
    }
}
