// Stand-in for Oracle's exp.exe in user mode: writes the schemas the connecting user owns (his own, with
// tables and their rows, views, sequences, functions and procedures, and his packages' schemas such as
// pkgbelvebex) into the dump named by file=.
using System;

namespace OracleExp
{
    internal static class Programa
    {
        private static int Main(string[] args)
        {
            Ferramenta exp = null;
            try
            {
                exp = new Ferramenta(args);
                string arquivo = exp.Chave("file").Length > 0 ? exp.Chave("file") : "expdat.dmp";
                exp.Escreve("Export: exportando o usuário " + exp.Usuario.ToUpper() + " de " + exp.Banco);
                string esquemas = exp.Sql("select string_agg('-n ' || nspname, ' ') from pg_namespace where nspowner = (select oid from pg_roles where rolname = '" + exp.Usuario + "')").Trim();
                exp.Executa("pg_dump", "-d " + exp.Banco + " " + esquemas + " -Fc --no-owner --no-privileges -f \"" + arquivo + "\"");
                foreach (string tabela in exp.Sql("select tablename from pg_tables where schemaname = '" + exp.Usuario + "' order by 1").Split(new[] { '\n' }, StringSplitOptions.RemoveEmptyEntries))
                    exp.Escreve(". . exporting table " + tabela.ToUpper().PadRight(30) + exp.Sql("select count(*) from " + exp.Usuario + "." + tabela).Trim() + " rows exported");
                exp.Escreve("Export terminated successfully without warnings.");
                exp.GravaLog();
                return 0;
            }
            catch (Exception e)
            {
                Console.Error.WriteLine("EXP-00000: " + e.Message);
                if (exp != null) { exp.Escreve("EXP-00000: " + e.Message); exp.Escreve("Export terminated unsuccessfully"); exp.GravaLog(); }
                return 1;
            }
        }
    }
}
