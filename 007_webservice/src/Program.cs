namespace webservice
{
    using System;
    using System.Windows.Forms;

    internal static class Program
    {
        /// <summary>
        /// Started by the ERP with -s -u -e -f [-c -x -y]; Form1 reads the arguments at load.
        /// </summary>
        [STAThread]
        private static void Main()
        {
            Application.EnableVisualStyles();
            try
            {
                Application.Run(new Form1());
            }
            catch (ObjectDisposedException)
            {
                // Form1 disposes itself inside Load (wrong switches, or an order sent with -c);
                // Mono then fails to show it, where Windows just ends the program.
            }
        }
    }
}
