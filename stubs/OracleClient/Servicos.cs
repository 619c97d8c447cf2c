// Stand-in for Oracle's name resolution (tnsnames.ora): a TNS alias, or the SERVICE_NAME of a
// (DESCRIPTION=...) descriptor, is looked up in OracleClient.xml in the given folder and gives the
// host, port and PostgreSQL database that serve it; an Oracle tool's login gives the client's connection
// string. Shared by the client and the exp/imp, SQL*Plus and Reports stand-ins.
using System.Data;
using System.IO;
using System.Text.RegularExpressions;

namespace System.Data.OracleClient
{
    internal static class Servicos
    {
        public static string[] Resolve(string fonte, string pasta)
        {
            string nome = fonte.Trim(), host = "127.0.0.1", porta = "5432";
            Match d = Regex.Match(fonte, @"SERVICE_NAME\s*=\s*([^\)\s]+)", RegexOptions.IgnoreCase);
            if (d.Success)
            {
                nome = d.Groups[1].Value;
                Match h = Regex.Match(fonte, @"HOST\s*=\s*([^\)\s]+)", RegexOptions.IgnoreCase);
                Match p = Regex.Match(fonte, @"PORT\s*=\s*(\d+)", RegexOptions.IgnoreCase);
                if (h.Success) host = h.Groups[1].Value;
                if (p.Success) porta = p.Groups[1].Value;
            }
            string arquivo = Path.Combine(pasta, "OracleClient.xml");
            var ds = new DataSet();
            if (File.Exists(arquivo)) ds.ReadXml(arquivo);
            if (ds.Tables.Count > 0)
                foreach (DataRow r in ds.Tables[0].Rows)
                    if (string.Equals(r["Nome"].ToString(), nome, StringComparison.OrdinalIgnoreCase))
                        return new[] { r["Host"].ToString(), r["Porta"].ToString(), r["Banco"].ToString() };
            return new[] { host, porta, nome.ToLower() };
        }

        /// <summary>The client's connection string for an Oracle tool's login "user/password[@alias]".</summary>
        public static string Conexao(string login)
        {
            int barra = login.IndexOf('/'), arroba = login.LastIndexOf('@');
            return "Data Source=" + (arroba > barra ? login.Substring(arroba + 1) : "") + ";User ID=" + login.Substring(0, Math.Max(0, barra))
                + ";Password=" + (arroba > barra ? login.Substring(barra + 1, arroba - barra - 1) : login.Substring(barra + 1));
        }
    }
}
