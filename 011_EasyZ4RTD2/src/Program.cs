/*
 * Runs the Procedura_guidata wizard on its own, with visual styles enabled first.
 */
using System;
using System.Windows.Forms;

namespace EasyZ4RTD2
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
