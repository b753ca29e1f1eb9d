namespace EasyZ8TC.My.Resources
{
    using System.Drawing;
    using System.Globalization;
    using System.Resources;

    /// <summary>
    /// Classe di risorse fortemente tipizzata per Resources.resx (My Project).
    /// </summary>
    internal class Resources
    {
        private static ResourceManager resourceMan;

        internal static ResourceManager ResourceManager
        {
            get
            {
                if (resourceMan == null)
                    resourceMan = new ResourceManager("EasyZ8TC.My.Resources.Resources", typeof(Resources).Assembly);
                return resourceMan;
            }
        }

        internal static CultureInfo Culture { get; set; }

        internal static Bitmap led_acceso { get { return (Bitmap)ResourceManager.GetObject("led_acceso", Culture); } }
        internal static Bitmap led_spento { get { return (Bitmap)ResourceManager.GetObject("led_spento", Culture); } }
        internal static string Aggiornamento { get { return ResourceManager.GetString("Aggiornamento", Culture); } }
        internal static string CambioParModbus { get { return ResourceManager.GetString("CambioParModbus", Culture); } }
        internal static string ConnessoaZ { get { return ResourceManager.GetString("ConnessoaZ", Culture); } }
        internal static string ErrLoadFile { get { return ResourceManager.GetString("ErrLoadFile", Culture); } }
        internal static string ErrLoadFileDef { get { return ResourceManager.GetString("ErrLoadFileDef", Culture); } }
        internal static string ErrSaveFile { get { return ResourceManager.GetString("ErrSaveFile", Culture); } }
        internal static string FinePrg { get { return ResourceManager.GetString("FinePrg", Culture); } }
        internal static string FwError { get { return ResourceManager.GetString("FwError", Culture); } }
        internal static string HelpFile { get { return ResourceManager.GetString("HelpFile", Culture); } }
        internal static string NonTrovatoZ { get { return ResourceManager.GetString("NonTrovatoZ", Culture); } }
        internal static string SelLoadFile { get { return ResourceManager.GetString("SelLoadFile", Culture); } }
        internal static string SelSaveFile { get { return ResourceManager.GetString("SelSaveFile", Culture); } }
        internal static string StConnesso { get { return ResourceManager.GetString("StConnesso", Culture); } }
        internal static string StNonConnesso { get { return ResourceManager.GetString("StNonConnesso", Culture); } }
        internal static string WorkDir { get { return ResourceManager.GetString("WorkDir", Culture); } }
        internal static string nuovaVersione { get { return ResourceManager.GetString("nuovaVersione", Culture); } }
        internal static string versioneAggiornata { get { return ResourceManager.GetString("versioneAggiornata", Culture); } }
    }
}
