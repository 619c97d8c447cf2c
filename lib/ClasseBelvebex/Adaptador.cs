using System.Data;
using System.Data.OracleClient;
using System.Linq;
using System.Text.RegularExpressions;

namespace ClasseBelvebex
{
    /// <summary>
    /// The data adapters the table libraries hand the screens: a select of the table's columns, with
    /// the filter's parameters (a null parameter meaning all rows), and the insert, update and delete
    /// that save the rows back by their key.
    /// </summary>
    public static class Adaptador
    {
        public static OracleDataAdapter Tabela(string sessao, string tabela, string colunas, string chaves, string filtro)
        {
            return Tabela(sessao, tabela, colunas, chaves, filtro, "");
        }

        /// <summary>As Tabela, the select also reading the extra expressions, which are not saved.</summary>
        public static OracleDataAdapter Tabela(string sessao, string tabela, string colunas, string chaves, string filtro, string extras)
        {
            OracleConnection cn = new ClasseBelvebex { Sessao = sessao }.ConexaoBanco();
            string[] todas = colunas.Split(',').Select(c => c.Trim()).ToArray();
            string[] chave = chaves.Split(',').Select(c => c.Trim()).ToArray();
            var adaptador = new OracleDataAdapter(new OracleCommand("select " + colunas + (extras.Length > 0 ? ", " + extras : "") + " from " + tabela
                + (filtro.Length > 0 ? " where " + filtro : "") + " order by " + chaves, cn));
            foreach (string nome in Regex.Matches(filtro, @":(\w+)").Cast<Match>().Select(m => m.Groups[1].Value).Distinct())
                adaptador.SelectCommand.Parameters.Add(new OracleParameter(nome, System.DBNull.Value));

            adaptador.InsertCommand = new OracleCommand("insert into " + tabela + " (" + colunas + ") values (" + string.Join(", ", todas.Select(c => ":" + c)) + ")", cn);
            foreach (string c in todas) adaptador.InsertCommand.Parameters.Add(new OracleParameter(c, OracleType.VarChar, 0, c));

            string onde = string.Join(" and ", chave.Select(c => c + " = :original_" + c));
            adaptador.UpdateCommand = new OracleCommand("update " + tabela + " set " + string.Join(", ", todas.Select(c => c + " = :" + c)) + " where " + onde, cn);
            foreach (string c in todas) adaptador.UpdateCommand.Parameters.Add(new OracleParameter(c, OracleType.VarChar, 0, c));
            adaptador.DeleteCommand = new OracleCommand("delete from " + tabela + " where " + onde, cn);
            foreach (OracleCommand cmd in new[] { adaptador.UpdateCommand, adaptador.DeleteCommand })
                foreach (string c in chave)
                    cmd.Parameters.Add(new OracleParameter("original_" + c, OracleType.VarChar, 0, c) { SourceVersion = DataRowVersion.Original });
            return adaptador;
        }

        /// <summary>A select-only adapter of any query on the session.</summary>
        public static OracleDataAdapter Consulta(string sessao, string sql)
        {
            return new OracleDataAdapter(new OracleCommand(sql, new ClasseBelvebex { Sessao = sessao }.ConexaoBanco()));
        }
    }
}
