using System;
using System.Windows.Forms;

namespace ExportaBanco
{
    static class Program
    {
        /// <summary>
        /// Ponto de entrada principal para o aplicativo.
        /// </summary>
        [STAThread]
        static void Main()
        {
            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);
            // Closing this form ends the message loop and the program.
            Application.Run(new FormExporta());
        }
    }
}
