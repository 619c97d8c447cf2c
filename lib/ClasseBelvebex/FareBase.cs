using System.Data.OracleClient;
using Microsoft.VisualBasic.CompilerServices;

namespace ClasseBelvebex
{
    /// <summary>
    /// The bare ConexaoBanco() of the forms that import ClasseBelvebex: a connection to the session
    /// that a ClasseBelvebex was given last.
    /// </summary>
    [StandardModule]
    public static class FareBase
    {
        internal static string SessaoAtual = "";

        public static OracleConnection ConexaoBanco()
        {
            return new ClasseBelvebex { Sessao = SessaoAtual }.ConexaoBanco();
        }
    }
}
