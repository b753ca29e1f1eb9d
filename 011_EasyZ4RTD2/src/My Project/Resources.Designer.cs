namespace EasyZ4RTD2.My.Resources
{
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
                    resourceMan = new ResourceManager("EasyZ4RTD2.My.Resources.Resources", typeof(Resources).Assembly);
                return resourceMan;
            }
        }

        internal static CultureInfo Culture { get; set; }

        internal static string ReadErr { get { return ResourceManager.GetString("ReadErr", Culture); } }
        internal static string ReadOk { get { return ResourceManager.GetString("ReadOk", Culture); } }
        internal static string SendErr { get { return ResourceManager.GetString("SendErr", Culture); } }
        internal static string SendOk { get { return ResourceManager.GetString("SendOk", Culture); } }
        internal static string StNonConnesso { get { return ResourceManager.GetString("StNonConnesso", Culture); } }
    }
}
