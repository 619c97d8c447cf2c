// Stand-in for Oracle's SQL*Plus 8.0 for Windows (plus80w.exe): runs a script against the database
// stand-in. Usage: plus80w.exe [-silent] user/password@alias @script
// As SQL*Plus does: a statement ends with ";" at the end of a line, a PL/SQL block (begin, declare,
// create procedure/function/...) ends with a line holding only "/", and a lone "/" runs the buffer
// again; a blank line ends a statement without running it; EXECUTE calls a procedure; EXIT ends.
using System;
using System.Collections.Generic;
using System.Data.OracleClient;
using System.IO;
using System.Text;
using System.Text.RegularExpressions;

namespace SqlPlus
{
    internal static class Programa
    {
        private static int Main(string[] args)
        {
            string login = null, script = null;
            foreach (string a in args)
            {
                if (a.StartsWith("@")) script = a.Substring(1);
                else if (!a.StartsWith("-")) login = a;
            }
            if (login == null || login.IndexOf('/') < 0) { Console.Error.WriteLine("SP2-0306: Invalid option."); return 1; }
            using (var cn = new OracleConnection(Servicos.Conexao(login)))
            {
                try { cn.Open(); }
                catch (Exception e) { Console.Error.WriteLine(e.Message); return 1; }
                if (script == null) return 0;
                if (!File.Exists(script) && File.Exists(script + ".sql")) script += ".sql";
                return Executa(cn, File.ReadAllLines(script, Encoding.UTF8));
            }
        }

        static int Executa(OracleConnection cn, string[] linhas)
        {
            var buffer = new StringBuilder();
            string ultimo = null;
            bool bloco = false;
            foreach (string bruta in linhas)
            {
                string linha = bruta.TrimEnd('\r');
                string t = linha.Trim();
                if (buffer.Length == 0)
                {
                    if (t.Length == 0 || t.StartsWith("--") || Regex.IsMatch(t, @"^(rem|prompt|set|spool|whenever|show)\b", RegexOptions.IgnoreCase)) continue;
                    // EXIT and QUIT return 0 whatever follows them, whereas SQL*Plus returns the
                    // code given, as in "exit 1", or the one set by WHENEVER, whose lines are
                    // skipped above.
                    if (Regex.IsMatch(t, @"^(exit|quit)\b;?", RegexOptions.IgnoreCase)) return 0;
                    if (t == "/") { if (ultimo != null) Roda(cn, ultimo); continue; }
                    Match exec = Regex.Match(t, @"^exec(ute)?\s+(.*?);?$", RegexOptions.IgnoreCase);
                    if (exec.Success) { Roda(cn, "call " + exec.Groups[2].Value); continue; }
                    // COMMIT and ROLLBACK lines are dropped without being run, unlike SQL*Plus,
                    // which runs them.
                    if (Regex.IsMatch(t, @"^(commit|rollback)\s*;?$", RegexOptions.IgnoreCase)) continue;
                    bloco = Regex.IsMatch(t, @"^(begin|declare|create\s+(or\s+replace\s+)?(procedure|function|package|trigger|type))\b", RegexOptions.IgnoreCase);
                }
                if (bloco)
                {
                    if (t == "/") { ultimo = buffer.ToString(); Roda(cn, ultimo); buffer.Clear(); bloco = false; }
                    else buffer.AppendLine(linha);
                    continue;
                }
                if (t.Length == 0) { ultimo = buffer.ToString(); buffer.Clear(); continue; }
                if (t == "/") { ultimo = buffer.ToString(); Roda(cn, ultimo); buffer.Clear(); continue; }
                if (t.EndsWith(";"))
                {
                    buffer.AppendLine(linha.Substring(0, linha.LastIndexOf(';')));
                    ultimo = buffer.ToString();
                    Roda(cn, ultimo);
                    buffer.Clear();
                    continue;
                }
                buffer.AppendLine(linha);
            }
            return 0;
        }

        static void Roda(OracleConnection cn, string sql)
        {
            try
            {
                int n = new OracleCommand(sql, cn).ExecuteNonQuery();
                Console.WriteLine(n >= 0 ? n + " row(s) processed." : "Statement processed.");
            }
            catch (Exception e)
            {
                Console.WriteLine(e.Message);
            }
        }
    }
}
