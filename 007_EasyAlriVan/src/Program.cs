/*
 * Starts the Windows Forms program by showing the procedura_guidata form.
 */
using System;
using System.Windows.Forms;

namespace Easy_AlriVan
{
    static class Program
    {
        /// <summary>
        /// Windows Forms needs a single-threaded apartment for dialogs and the clipboard.
        /// </summary>
        [STAThread]
        static void Main()
        {
            // Run blocks until this form closes, and then Main returns.
            Application.Run(new procedura_guidata());
        }
    }
}
