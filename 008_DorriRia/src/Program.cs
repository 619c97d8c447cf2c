/*
 * Reads the ERP's startup switches into the static fields, then runs the product form. A later
 * switch of the same kind replaces an earlier one.
 */
namespace DorriRia
{
    using System;
    using System.Windows.Forms;

    /// <summary>
    /// Started by the ERP as its other programs are: -s session, -u user, -e company, -f branch.
    /// </summary>
    internal static class Program
    {
        internal static string Sessao = "";
        internal static string Usuario = "";
        internal static int Empresa;
        internal static int Filial;

        [STAThread]
        private static void Main(string[] args)
        {
            foreach (string arg in args)
            {
                if (arg.Length < 2) continue;
                // The value follows the two-character switch with no space: "-e12" sets Empresa to
                // 12.
                string valor = arg.Substring(2);
                // Unknown switches are ignored.
                switch (arg.Substring(0, 2))
                {
                    case "-s": Sessao = valor; break;
                    case "-u": Usuario = valor; break;
                    // A non-numeric value throws here, before any form opens.
                    case "-e": Empresa = int.Parse(valor); break;
                    case "-f": Filial = int.Parse(valor); break;
                }
            }
            Application.EnableVisualStyles();
            Application.Run(new FormProduto());
        }
    }
}
