// Stand-in for Oracle's exp and imp command lines: "user/password@alias key=value ...". The alias
// resolves through OracleClient.xml beside the program to a PostgreSQL database, where the user is a
// role with a schema of its name; the work is done by PostgreSQL's own client programs.
using System;
using System.Collections.Generic;
using System.Data.OracleClient;
using System.Diagnostics;
using System.IO;

namespace OracleExp
{
    internal sealed class Ferramenta
    {
        public string Usuario, Senha, Host, Porta, Banco;
        public readonly Dictionary<string, string> Chaves = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
        readonly List<string> log = new List<string>();

        public Ferramenta(string[] args)
        {
            // Oracle's exp and imp prompt for a missing login and also take it as userid=. Here
            // the login must be the first argument and hold a slash, or an ArgumentException ends
            // the run.
            if (args.Length == 0 || args[0].IndexOf('/') < 0)
                throw new ArgumentException("usuário/senha@banco não informado");
            string login = args[0];
            int barra = login.IndexOf('/'), arroba = login.LastIndexOf('@');
            Usuario = login.Substring(0, barra).ToLower();
            Senha = arroba > barra ? login.Substring(barra + 1, arroba - barra - 1) : login.Substring(barra + 1);
            string[] servico = Servicos.Resolve(arroba > barra ? login.Substring(arroba + 1) : "", AppDomain.CurrentDomain.BaseDirectory);
            Host = servico[0]; Porta = servico[1]; Banco = servico[2];
            for (int i = 1; i < args.Length; i++)
            {
                int igual = args[i].IndexOf('=');
                if (igual > 0) Chaves[args[i].Substring(0, igual)] = args[i].Substring(igual + 1);
            }
        }

        public string Chave(string nome) { string v; return Chaves.TryGetValue(nome, out v) ? v : ""; }

        public void Escreve(string linha)
        {
            Console.WriteLine(linha);
            log.Add(linha);
        }

        public void GravaLog()
        {
            if (Chave("log").Length > 0) File.WriteAllLines(Chave("log"), log);
        }

        /// <summary>Runs a PostgreSQL client program as this user; returns its output, throws on failure.</summary>
        public string Executa(string programa, string argumentos)
        {
            var info = new ProcessStartInfo(programa, "-h " + Host + " -p " + Porta + " -U " + Usuario + " " + argumentos)
            {
                UseShellExecute = false, RedirectStandardOutput = true, RedirectStandardError = true
            };
            info.EnvironmentVariables["PGPASSWORD"] = Senha;
            info.EnvironmentVariables["PGOPTIONS"] = "-c client_min_messages=warning";
            using (Process p = Process.Start(info))
            {
                var erro = p.StandardError.ReadToEndAsync();
                string saida = p.StandardOutput.ReadToEnd();
                p.WaitForExit();
                if (p.ExitCode != 0) throw new InvalidOperationException(programa + ": " + erro.Result.Trim());
                return saida;
            }
        }

        public string Sql(string comando)
        {
            return Executa("psql", "-d " + Banco + " -X -q -t -A -v ON_ERROR_STOP=1 -c \"" + comando.Replace("\"", "\\\"") + "\"");
        }
    }
}
