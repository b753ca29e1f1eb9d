/*
 * Starts one of several setup wizards, chosen by name on the command line. Main looks up the first
 * argument in Parti, whose factory builds that wizard's form. For some wizards the factory also
 * calls EasySetupInit before returning the form, which then runs on the WinForms message loop.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;

namespace EasySetup
{
    static class Program
    {
        // Nome della parte (cartella senza numero) -> la sua finestra principale, pronta per l'avvio.
        static readonly Dictionary<string, Func<Form>> Parti = new Dictionary<string, Func<Form>>
        {
            { "EasyS311D", () => new EasyS311D.Procedura_guidata() },
            { "EasyS312A", () => new EasyS312A.Procedura_guidata() },
            { "EasyZ8TC", () => new EasyZ8TC.Procedura_guidata() },
            { "EasyZC24DO", () => { var f = new EasyZC24DO.Procedura_guidata(); f.EasySetupInit(); return f; } },
            { "EasyZGPRS", () => new Easy_Z_GPRS.procedura_guidata() },
            { "EasyMyAlarm2", () => { var f = new Easy_MyAlarm2.procedura_guidata(); f.EasySetupInit(); return f; } },
            { "EasyAlriVan", () => { var f = new Easy_AlriVan.procedura_guidata(); f.EasySetupInit(); return f; } },
            { "EasyZ113", () => new EasyZ113.Procedura_guidata() },
            { "EasyZ4RTD2", () => new EasyZ4RTD2.Procedura_guidata() },
            { "EasyZE4DI2AI2DO", () => { var f = new Easy_ZE_4DI2AI2DO.Procedura_guidata(); f.EasySetupInit(); return f; } },
            { "EasyZCSG", () => new EasyZCSG.Procedura_guidata() },
            { "EasyZC8AI", () => { var f = new EasyZC8AI.Procedura_guidata(); f.EasySetupInit(); return f; } },
        };

        [STAThread]
        static int Main(string[] args)
        {
            Func<Form> crea;
            // With no arguments or an unknown name, the valid names go to standard error and the
            // exit code is 1. The lookup is case-sensitive and any extra arguments are ignored.
            if (args.Length == 0 || !Parti.TryGetValue(args[0], out crea))
            {
                Console.Error.WriteLine("EasySetup <nome>: " + string.Join(", ", Parti.Keys));
                return 1;
            }
            // Application.Run blocks until the form closes, then 0 is returned.
            Application.Run(crea());
            return 0;
        }
    }
}
