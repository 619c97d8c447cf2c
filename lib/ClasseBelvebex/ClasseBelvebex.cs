using System;
using System.Data;
using System.Data.OracleClient;
using System.IO;
using System.Net;
using System.Net.Sockets;

namespace ClasseBelvebex
{
    /// <summary>
    /// Connection to the session's schema and the helpers the programs share. A session is the NOME of
    /// an entry of the sessions table (VerificaArquivoDBA); every connection follows the Sessao set last.
    /// </summary>
    public partial class ClasseBelvebex
    {
        string sessao = "";
        public string Sessao { get { return sessao; } set { sessao = value; FareBase.SessaoAtual = value; } }
        public string DBUsuario { get; set; } = "";
        public string DBSenha { get; set; } = "";
        public string DBBanco { get; set; } = "";
        public string DBIP { get; set; } = "";
        public string DBPorta { get; set; } = "";
        public string DBSid { get; set; } = "";
        string pathObjetos = "";

        /// <summary>The Oracle client's environment: the programs read and write Brazilian numbers and dates.</summary>
        public void VariaveisAmbiente()
        {
            Environment.SetEnvironmentVariable("NLS_LANG", "BRAZILIAN PORTUGUESE_BRAZIL.WE8ISO8859P1");
            Environment.SetEnvironmentVariable("NLS_DATE_FORMAT", "DD/MM/YYYY");
            Environment.SetEnvironmentVariable("NLS_NUMERIC_CHARACTERS", ",.");
        }

        /// <summary>Full path of the sessions table.</summary>
        public string VerificaArquivoDBA()
        {
            return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Sessoes.xml");
        }

        /// <summary>Loads the connection data of the current Sessao and returns its connection string.</summary>
        public string ConexaoString()
        {
            var ds = new DataSet();
            ds.ReadXml(VerificaArquivoDBA());
            foreach (DataRow r in ds.Tables[0].Rows)
            {
                if (!string.Equals(r["NOME"].ToString(), Sessao, StringComparison.OrdinalIgnoreCase)) continue;
                DBUsuario = r["USUARIO"].ToString();
                DBSenha = r["SENHA"].ToString();
                DBBanco = r["BANCO"].ToString();
                DBIP = r["IP"].ToString();
                DBPorta = r["PORTA"].ToString();
                DBSid = r["SID"].ToString();
                pathObjetos = r["PATH"].ToString();
                return "Data Source=" + DBBanco + ";Persist Security Info=True;User ID=" + DBUsuario + ";Password=" + DBSenha;
            }
            throw new ArgumentException("Sessão não encontrada na tabela de sessões: " + Sessao);
        }

        /// <summary>Folder of the session's Forms/Reports objects, ending with a backslash.</summary>
        public string PathBelvebex()
        {
            ConexaoString();
            return pathObjetos;
        }

        /// <summary>A new, unopened connection to the current session's schema.</summary>
        public OracleConnection ConexaoBanco()
        {
            return new OracleConnection(ConexaoString());
        }

        public OracleCommand ConexaoComando(string sql)
        {
            return new OracleCommand(sql);
        }

        /// <summary>First column of the first row as text; "" when there is no row, a NULL or an error.</summary>
        public string DBRetornaValor(string sql, params object[] valores)
        {
            try
            {
                using (OracleConnection cn = ConexaoBanco())
                {
                    cn.Open();
                    var comando = new OracleCommand(sql, cn);
                    for (int i = 0; i < valores.Length; i++) comando.Parameters.Add(new OracleParameter("p" + i, valores[i]));
                    object valor = comando.ExecuteScalar();
                    return valor == null || valor == DBNull.Value ? string.Empty : valor.ToString();
                }
            }
            catch (Exception)
            {
                return string.Empty;
            }
        }

        /// <summary>First column of the first row as a number (0 for none); errors go to the caller.</summary>
        public decimal RetornaNumero(string sql)
        {
            using (OracleConnection cn = ConexaoBanco())
            {
                cn.Open();
                object valor = new OracleCommand(sql, cn).ExecuteScalar();
                return valor == null || valor == DBNull.Value ? 0 : Convert.ToDecimal(valor);
            }
        }

        /// <summary>Login name of a user code.</summary>
        public string DBNomeLogin(decimal codigoUsuario)
        {
            using (OracleConnection cn = ConexaoBanco())
            {
                OracleCommand cmd = new OracleCommand("select login from sist_usuario where codigo = :codigo", cn);
                cmd.Parameters.AddWithValue("codigo", codigoUsuario);
                try
                {
                    cn.Open();
                    object valor = cmd.ExecuteScalar();
                    return valor == null ? "" : valor.ToString();
                }
                catch (Exception)
                {
                    return "";
                }
            }
        }

        /// <summary>This machine's IPv4 address.</summary>
        public IPAddress EnderecoIP()
        {
            try
            {
                foreach (IPAddress ip in Dns.GetHostAddresses(Dns.GetHostName()))
                    if (ip.AddressFamily == AddressFamily.InterNetwork) return ip;
            }
            catch (Exception) { }
            return IPAddress.Loopback;
        }

        /// <summary>A new, unopened connection to the update server's database at host.</summary>
        public OracleConnection ConexaoAtualiza(string host)
        {
            return new OracleConnection("Data Source=(DESCRIPTION=(ADDRESS=(PROTOCOL=TCP)(HOST=" + host + ")(PORT=1521))(CONNECT_DATA=(SERVICE_NAME=ATUALIZA)));User ID=atualiza;Password=atualiza");
        }

        /// <summary>Runs a statement on cn, opening it when closed; false on any error.</summary>
        public bool ExecutaDML(OracleConnection cn, string sql)
        {
            try
            {
                if (cn.State != ConnectionState.Open) cn.Open();
                new OracleCommand(sql, cn).ExecuteNonQuery();
                return true;
            }
            catch (Exception)
            {
                return false;
            }
        }
    }
}
