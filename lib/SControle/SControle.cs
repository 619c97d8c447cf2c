/*
 * Gives each general table one static factory that returns an OracleDataAdapter from
 * Adaptador.Tabela for the session passed in. Each factory passes the table name, its column list,
 * a second column list and a SQL filter with bind parameters. Most filters have the form column =
 * nvl(:param, column), so binding null to the parameter matches every row whose column is not
 * null. SQL_CONSULTA instead hands free SQL text to Adaptador.Consulta unchanged.
 */
using System.Data.OracleClient;
using ClasseBelvebex;

namespace SControle
{
    /// <summary>The adapters of the general tables (streets, districts, regions, countries, states, cities, units).</summary>
    public class SControle
    {
        public static OracleDataAdapter SIST_RUAS(string sessao) { return Adaptador.Tabela(sessao, "sist_ruas", "codigo, descricao", "codigo", "codigo = nvl(:codigo, codigo)"); }
        public static OracleDataAdapter SIST_BAIRRO(string sessao) { return Adaptador.Tabela(sessao, "sist_bairro", "codigo, descricao", "codigo", "codigo = nvl(:codigo, codigo)"); }
        public static OracleDataAdapter COML_REGIAO(string sessao) { return Adaptador.Tabela(sessao, "coml_regiao", "regiao, nome", "regiao", "regiao = nvl(:regiao, regiao)"); }
        public static OracleDataAdapter SIST_PAIS(string sessao) { return Adaptador.Tabela(sessao, "sist_pais", "codigo, sigla, descricao, codigo_siscomex", "codigo", "codigo = nvl(:codigo, codigo)"); }

        public static OracleDataAdapter SIST_ESTADO(string sessao)
        {
            return Adaptador.Tabela(sessao, "sist_estado", "codigo, pais, descricao, sigla, perc_icms, desconto, perc_icms_entrada, codigo_ibge, retem_st", "codigo", "codigo = nvl(:codigo, codigo)");
        }

        public static OracleDataAdapter SIST_ESTADO_CFOP(string sessao)
        {
            // Unlike the other tables here, empresa and filial are compared without nvl, so both
            // must be bound; a null matches no rows. The extra argument reads cfop, cfop_seq and
            // tipo_saida again under *_original aliases.
            return Adaptador.Tabela(sessao, "sist_estado_cfop", "empresa, estado, cfop_seq, cfop, tipo_saida, filial", "empresa, filial, estado, tipo_saida",
                "empresa = :empresa and filial = :filial", "cfop cfop_original, cfop_seq cfop_seq_original, tipo_saida tipo_saida_original");
        }

        public static OracleDataAdapter SIST_CIDADE(string sessao)
        {
            return Adaptador.Tabela(sessao, "sist_cidade", "codigo, descricao, estado, ibge, codigo_dipj, regiao, num_lojas, previsao_venda, ddd, pib, pop_urbana, pop_rural, latitude, longitude, area, altitude, ano_criacao",
                "codigo", "codigo = nvl(:codigo, codigo)");
        }

        public static OracleDataAdapter SIST_UNIDADE(string sessao) { return Adaptador.Tabela(sessao, "sist_unidade", "unidade, nome", "unidade", "unidade = nvl(:unidade, unidade)"); }

        public static OracleDataAdapter SQL_CONSULTA(string sessao, string sql) { return Adaptador.Consulta(sessao, sql); }
    }
}
