/*
 * Entry point: turns on visual styles, then runs Procedura_guidata as the main form until that
 * form closes.
 */
using System;
using System.Windows.Forms;

namespace EasyZ8TC
{
    static class Program
    {
        [STAThread]
        static void Main()
        {
            Application.EnableVisualStyles();
            Application.Run(new Procedura_guidata());
        }
    }
}
