using System;
using System.Windows.Forms;

namespace RoboBelvebex
{
    static class Program
    {
        /// <summary>
        /// Started by the ERP with -s -u -e; FormAtualiza reads the arguments at load.
        /// </summary>
        [STAThread]
        static void Main()
        {
            Application.EnableVisualStyles();
            try
            {
                Application.Run(new FormAtualiza());
            }
            catch (ObjectDisposedException)
            {
                // FormAtualiza disposes itself inside Load when a switch is missing (or for -u25);
                // Mono then fails to show it, where Windows just ends the program.
            }
        }
    }
}
