/*
 * Each call opens its own connection through ClasseBelvebex on the BELVEBEX session, runs one
 * command on it and disposes the connection. Valor turns a null or DBNull scalar into an empty
 * string, and CarregaDados sends a whole file from the test binaries' folder as a single command.
 */
using System;
using System.Data.OracleClient;
using System.IO;

namespace Testes
{
    /// <summary>The session BELVEBEX of the sessions file, as the programs reach it.</summary>
    internal static class Banco
    {
        static OracleConnection Conexao()
        {
            var classe = new ClasseBelvebex.ClasseBelvebex { Sessao = "BELVEBEX" };
            OracleConnection cn = classe.ConexaoBanco();
            cn.Open();
            return cn;
        }

        public static void Executa(string sql)
        {
            using (OracleConnection cn = Conexao()) new OracleCommand(sql, cn).ExecuteNonQuery();
        }

        public static string Valor(string sql)
        {
            using (OracleConnection cn = Conexao())
            {
                object v = new OracleCommand(sql, cn).ExecuteScalar();
                return v == null || v == DBNull.Value ? "" : v.ToString();
            }
        }

        public static void CarregaDados(string arquivo = "dados.sql")
        {
            Executa(File.ReadAllText(Path.Combine(Programa.Pasta, arquivo)));
        }
    }
}
