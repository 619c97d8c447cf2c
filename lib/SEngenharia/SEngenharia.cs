using System.Data.OracleClient;
using ClasseBelvebex;

namespace SEngenharia
{
    /// <summary>The adapters of the engineering and product tables.</summary>
    public class SEngenharia
    {
        public static OracleDataAdapter ENGE_APLICACAO(string sessao)
        {
            return Adaptador.Tabela(sessao, "enge_aplicacao", "codigo, ativo, descricao", "codigo", "codigo = nvl(:codigo, codigo)");
        }

        public static OracleDataAdapter ENGE_TIPO_PROTECAO(string sessao)
        {
            return Adaptador.Tabela(sessao, "enge_tipo_protecao", "codigo, descricao", "codigo", "codigo = nvl(:codigo, codigo)");
        }

        public static OracleDataAdapter ENGE_LAUDO_INSPECAO(string sessao)
        {
            return Adaptador.Tabela(sessao, "enge_laudo_inspecao", "empresa, codigo, descricao", "empresa, codigo", "empresa = :empresa and codigo = nvl(:codigo, codigo)");
        }

        public static OracleDataAdapter ENGE_MEDIDAS(string sessao)
        {
            return Adaptador.Tabela(sessao, "enge_medidas", "codigo, descricao", "codigo", "codigo = nvl(:codigo, codigo)");
        }

        public static OracleDataAdapter ENGE_NAO_CONFORMIDADE(string sessao)
        {
            return Adaptador.Tabela(sessao, "enge_nao_conformidade", "empresa, codigo, descricao", "empresa, codigo", "empresa = :empresa and codigo = nvl(:codigo, codigo)");
        }

        public static OracleDataAdapter ENGE_OP_SITUACAO(string sessao)
        {
            return Adaptador.Tabela(sessao, "enge_op_situacao", "codigo, descricao", "codigo", "codigo = nvl(:codigo, codigo)");
        }

        public static OracleDataAdapter ENGE_PARADA_MOTIVO(string sessao)
        {
            return Adaptador.Tabela(sessao, "enge_parada_motivo", "codigo, descricao", "codigo", "codigo = nvl(:codigo, codigo)");
        }

        public static OracleDataAdapter ENGE_DEFEITO(string sessao)
        {
            return Adaptador.Tabela(sessao, "enge_defeito", "codigo, descricao", "codigo", "codigo = nvl(:codigo, codigo)");
        }

        public static OracleDataAdapter ENGE_DESENHISTA(string sessao)
        {
            return Adaptador.Tabela(sessao, "enge_desenhista", "codigo, ativo, nome", "codigo", "codigo = nvl(:codigo, codigo)");
        }

        public static OracleDataAdapter ENGE_SOLUCAO(string sessao)
        {
            return Adaptador.Tabela(sessao, "enge_solucao", "empresa, codigo, descricao", "empresa, codigo", "empresa = :empresa and codigo = nvl(:codigo, codigo)");
        }

        public static OracleDataAdapter ENGE_ACAO_PREVENTIVA(string sessao)
        {
            return Adaptador.Tabela(sessao, "enge_acao_preventiva", "empresa, codigo, descricao", "empresa, codigo", "empresa = :empresa and codigo = nvl(:codigo, codigo)");
        }

        public static OracleDataAdapter ENGE_DISPOSICAO(string sessao)
        {
            return Adaptador.Tabela(sessao, "enge_disposicao", "empresa, codigo, controle, descricao", "empresa, codigo", "empresa = :empresa and codigo = nvl(:codigo, codigo)");
        }

        public static OracleDataAdapter ENGE_MATERIAL_TIPO(string sessao)
        {
            return Adaptador.Tabela(sessao, "enge_material_tipo", "empresa, codigo, descricao, sequencia, codigo_internacional, dureza, aq_c_minima, aq_c_maxima, aq_mn_minima, aq_mn_maxima, aq_si_minima, aq_si_maxima, aq_p_minima, aq_p_maxima, aq_s_minima, aq_s_maxima, aq_cr_minima, aq_cr_maxima, aq_ni_minima, aq_ni_maxima, aq_mo_minima, aq_mo_maxima, aq_v_minima, aq_v_maxima, dureza_01_minima, dureza_01_maxima, dureza_02_minima, dureza_02_maxima, dureza_03_minima, dureza_03_maxima, dureza_04_minima, dureza_04_maxima, dureza_05_minima, dureza_05_maxima, dureza_06_minima, dureza_06_maxima, dureza_07_minima, dureza_07_maxima, dureza_08_minima, dureza_08_maxima, dureza_09_minima, dureza_09_maxima, dureza_10_minima, dureza_10_maxima, ativo, data_inativo", "empresa, codigo", "empresa = :empresa and codigo = nvl(:codigo, codigo)");
        }

        public static OracleDataAdapter ENGE_GRAU_DIFICULDADE(string sessao)
        {
            return Adaptador.Tabela(sessao, "enge_grau_dificuldade", "codigo, descricao", "codigo", "codigo = nvl(:codigo, codigo)");
        }

        public static OracleDataAdapter COML_AMBIENTES(string sessao)
        {
            return Adaptador.Tabela(sessao, "coml_ambientes", "empresa, ambiente, descricao", "empresa, ambiente", "empresa = :empresa and ambiente = nvl(:ambiente, ambiente)");
        }

        public static OracleDataAdapter ENGE_PRODUTO_TIPO(string sessao)
        {
            return Adaptador.Tabela(sessao, "enge_produto_tipo", "codigo, descricao", "codigo", "codigo = nvl(:codigo, codigo)");
        }

        public static OracleDataAdapter ENGE_PRODUTO_MARCA(string sessao)
        {
            return Adaptador.Tabela(sessao, "enge_produto_marca", "empresa, codigo, descricao, marca_associada", "empresa, codigo", "empresa = :empresa and codigo = nvl(:codigo, codigo)");
        }

        public static OracleDataAdapter ENGE_FORMATO(string sessao)
        {
            return Adaptador.Tabela(sessao, "enge_formato", "codigo, nome, pecas_caixa, m2_caixas, peso_bruto, peso_liquido, caixa_palet, kg_m2", "codigo", "codigo = nvl(:codigo, codigo)");
        }

        public static OracleDataAdapter ENGE_TAMANHO(string sessao)
        {
            return Adaptador.Tabela(sessao, "enge_tamanho", "codigo, descricao", "codigo", "codigo = nvl(:codigo, codigo)");
        }

        public static OracleDataAdapter ENGE_PRODUTO_COR(string sessao)
        {
            return Adaptador.Tabela(sessao, "enge_produto_cor", "empresa, cor, descricao, ativo", "empresa, cor", "empresa = :empresa and cor = nvl(:cor, cor)");
        }

        public static OracleDataAdapter ADMM_FAMILIA_PRODUTO(string sessao)
        {
            return Adaptador.Tabela(sessao, "admm_familia_produto", "empresa, codigo, nome, codigo_barras, conta_contabil, pontos_fidelidade, codigo_pai", "empresa, codigo", "empresa = :empresa and codigo = nvl(:codigo, codigo)");
        }

        public static OracleDataAdapter ADMM_GRUPO_PRODUTO(string sessao)
        {
            return Adaptador.Tabela(sessao, "admm_grupo", "empresa, codigo, nome, codigo_barra, descricao_tabela_preco, gerar_codigo, ativo", "empresa, codigo", "empresa = :empresa and codigo = nvl(:codigo, codigo)");
        }

        public static OracleDataAdapter ADMM_SUB_GRUPO_PRODUTO(string sessao)
        {
            return Adaptador.Tabela(sessao, "admm_sub_grupo", "empresa, grupo, sub_grupo, nome, permite_desconto, conta_contabil, ativo", "empresa, grupo, sub_grupo", "empresa = :empresa and grupo = nvl(:grupo, grupo) and sub_grupo = nvl(:sub_grupo, sub_grupo)");
        }

        public static OracleDataAdapter ENGE_COLECAO(string sessao)
        {
            return Adaptador.Tabela(sessao, "enge_colecao", "codigo, nome", "codigo", "codigo = nvl(:codigo, codigo)");
        }

        public static OracleDataAdapter ENGE_LINHA(string sessao)
        {
            return Adaptador.Tabela(sessao, "enge_linha", "colecao, linha, descricao", "colecao, linha", "colecao = nvl(:colecao, colecao) and linha = nvl(:linha, linha)");
        }

        public static OracleDataAdapter ENGE_PRODUTO_TIPO_ESTOQUE(string sessao)
        {
            return Adaptador.Tabela(sessao, "enge_produto_tipo_estoque", "tipo, estoque", "tipo, estoque", "tipo = nvl(:tipo, tipo)", "estoque estoque_old");
        }
    }
}
