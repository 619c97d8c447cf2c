// Stand-in for Oracle's imp.exe: loads everything in the dump named by file= for the connecting user
// (the exporting user's own schema takes the user's name, his packages' schemas keep theirs) and
// writes the log= file.
using System;
using System.Linq;
using OracleExp;

namespace OracleImp
{
    internal static class Programa
    {
        private static int Main(string[] args)
        {
            Ferramenta imp = null;
            try
            {
                imp = new Ferramenta(args);
                string arquivo = imp.Chave("file").Length > 0 ? imp.Chave("file") : "expdat.dmp";
                // "<id>; <oids> SCHEMA - <schema> <owner>": the owner is the exporting user.
                string[][] esquemas = imp.Executa("pg_restore", "-l \"" + arquivo + "\"").Split('\n')
                    .Where(l => l.Contains(" SCHEMA - ")).Select(l => l.Trim().Split(' ').Reverse().Take(2).ToArray()).ToArray();
                if (esquemas.Length == 0) throw new InvalidOperationException("o arquivo não é um export: " + arquivo);
                string origem = esquemas[0][0];
                imp.Escreve("Import: importando objetos de " + origem.ToUpper() + " para " + imp.Usuario.ToUpper());
                imp.Sql("drop schema if exists " + imp.Usuario + " cascade");
                foreach (string[] e in esquemas.Where(e => e[1] != origem))
                    imp.Sql("drop schema if exists " + e[1] + " cascade");
                imp.Executa("pg_restore", "-d " + imp.Banco + " --no-owner --no-privileges \"" + arquivo + "\"");
                if (origem != imp.Usuario) imp.Sql("alter schema " + origem + " rename to " + imp.Usuario);
                foreach (string tabela in imp.Sql("select tablename from pg_tables where schemaname = '" + imp.Usuario + "' order by 1").Split(new[] { '\n' }, StringSplitOptions.RemoveEmptyEntries))
                    imp.Escreve(". . importing table " + tabela.ToUpper().PadRight(30) + imp.Sql("select count(*) from " + imp.Usuario + "." + tabela).Trim() + " rows imported");
                imp.Escreve("Import terminated successfully without warnings.");
                imp.GravaLog();
                return 0;
            }
            catch (Exception e)
            {
                Console.Error.WriteLine("IMP-00000: " + e.Message);
                if (imp != null) { imp.Escreve("IMP-00000: " + e.Message); imp.Escreve("Import terminated unsuccessfully"); imp.GravaLog(); }
                return 1;
            }
        }
    }
}
