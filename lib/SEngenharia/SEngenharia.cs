/*
 * Builds a static factory for each engineering, product and product-classification table, and each
 * factory returns an OracleDataAdapter through Adaptador.Tabela for the session given. Each one
 * passes the table name, its column list, a second column list and a SQL filter with bind
 * parameters. Tables kept per company filter on empresa = :empresa, which must be bound. Most
 * other tests take the form column = nvl(:param, column), so binding null selects every row whose
 * column is not null. ENGE_PRODUTO carries the search filters, while its child tables
 * (conversions, certificates, similar products, aggregates, suppliers) are filtered by company
 * only. The class holds no fields.
 */
using System.Data.OracleClient;
using ClasseBelvebex;

namespace SEngenharia
{
    /// <summary>The adapters of the engineering and product tables.</summary>
    public class SEngenharia
    {
        /// <summary>
        /// With :codigo bound to 7 only row 7 is read; bound to null the test becomes codigo =
        /// codigo, which is true for every row with a codigo.
        /// </summary>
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
            // empresa is compared without nvl, so :empresa must hold the company; bound to null,
            // empresa = null is never true and no rows come back. codigo stays optional, as in the
            // tables without a company.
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
            // The columns come as _minima/_maxima pairs, one pair per aq_ column and ten dureza
            // pairs numbered 01 to 10, all in this one column string, so adding or removing a pair
            // means editing this text.
            return Adaptador.Tabela(sessao, "enge_material_tipo", "empresa, codigo, descricao, sequencia, codigo_internacional, dureza, aq_c_minima, aq_c_maxima, aq_mn_minima, aq_mn_maxima, aq_si_minima, aq_si_maxima, aq_p_minima, aq_p_maxima, aq_s_minima, aq_s_maxima, aq_cr_minima, aq_cr_maxima, aq_ni_minima, aq_ni_maxima, aq_mo_minima, aq_mo_maxima, aq_v_minima, aq_v_maxima, dureza_01_minima, dureza_01_maxima, dureza_02_minima, dureza_02_maxima, dureza_03_minima, dureza_03_maxima, dureza_04_minima, dureza_04_maxima, dureza_05_minima, dureza_05_maxima, dureza_06_minima, dureza_06_maxima, dureza_07_minima, dureza_07_maxima, dureza_08_minima, dureza_08_maxima, dureza_09_minima, dureza_09_maxima, dureza_10_minima, dureza_10_maxima, ativo, data_inativo", "empresa, codigo", "empresa = :empresa and codigo = nvl(:codigo, codigo)");
        }

        public static OracleDataAdapter ENGE_GRAU_DIFICULDADE(string sessao)
        {
            return Adaptador.Tabela(sessao, "enge_grau_dificuldade", "codigo, descricao", "codigo", "codigo = nvl(:codigo, codigo)");
        }

        public static OracleDataAdapter COML_AMBIENTES(string sessao)
        {
            // Same pattern as the other company tables, with ambiente as the optional column and
            // :ambiente as the parameter to bind.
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
            // Here the optional column is cor, so :cor, not :codigo, is the parameter to bind.
            return Adaptador.Tabela(sessao, "enge_produto_cor", "empresa, cor, descricao, ativo", "empresa, cor", "empresa = :empresa and cor = nvl(:cor, cor)");
        }

        public static OracleDataAdapter ADMM_FAMILIA_PRODUTO(string sessao)
        {
            return Adaptador.Tabela(sessao, "admm_familia_produto", "empresa, codigo, nome, codigo_barras, conta_contabil, pontos_fidelidade, codigo_pai", "empresa, codigo", "empresa = :empresa and codigo = nvl(:codigo, codigo)");
        }

        public static OracleDataAdapter ADMM_GRUPO_PRODUTO(string sessao)
        {
            // The method name says GRUPO_PRODUTO but the table read is admm_grupo, and its barcode
            // column is codigo_barra, singular, unlike codigo_barras in admm_familia_produto.
            return Adaptador.Tabela(sessao, "admm_grupo", "empresa, codigo, nome, codigo_barra, descricao_tabela_preco, gerar_codigo, ativo", "empresa, codigo", "empresa = :empresa and codigo = nvl(:codigo, codigo)");
        }

        public static OracleDataAdapter ADMM_SUB_GRUPO_PRODUTO(string sessao)
        {
            // Both grupo and sub_grupo go through nvl: with :grupo bound and :sub_grupo null,
            // every subgroup of that group is read; with both null, every subgroup of the company.
            return Adaptador.Tabela(sessao, "admm_sub_grupo", "empresa, grupo, sub_grupo, nome, permite_desconto, conta_contabil, ativo", "empresa, grupo, sub_grupo", "empresa = :empresa and grupo = nvl(:grupo, grupo) and sub_grupo = nvl(:sub_grupo, sub_grupo)");
        }

        public static OracleDataAdapter ENGE_COLECAO(string sessao)
        {
            return Adaptador.Tabela(sessao, "enge_colecao", "codigo, nome", "codigo", "codigo = nvl(:codigo, codigo)");
        }

        public static OracleDataAdapter ENGE_LINHA(string sessao)
        {
            // There is no company column, and both colecao and linha are optional, so binding both
            // to null reads every line of every collection.
            return Adaptador.Tabela(sessao, "enge_linha", "colecao, linha, descricao", "colecao, linha", "colecao = nvl(:colecao, colecao) and linha = nvl(:linha, linha)");
        }

        public static OracleDataAdapter ENGE_PRODUTO_TIPO_ESTOQUE(string sessao)
        {
            // Only tipo is filtered. The extra argument adds estoque a second time under the alias
            // estoque_old, so each loaded row carries that value twice.
            return Adaptador.Tabela(sessao, "enge_produto_tipo_estoque", "tipo, estoque", "tipo, estoque", "tipo = nvl(:tipo, tipo)", "estoque estoque_old");
        }

        /// <summary>
        /// The company's products by the product screen's filters, each null for all: start of the description,
        /// part of it, of the complement and of the popular name, registration date (dd/mm/yyyy), family,
        /// group, and situacao A active, I inactive, T all. The photo is read, not saved.
        /// </summary>
        public static OracleDataAdapter ENGE_PRODUTO(string sessao)
        {
            // A null parameter switches its test off. Oracle's || skips nulls, so a null
            // :descricao leaves like '%' and a null :parte leaves like '%%', both true for any
            // description. Every other test reads nvl(param, column), which then compares the
            // column with itself. The nvl(..., ' ') and nvl(..., -1) wrappers let null
            // complements, names, dates, families and groups through. Dates compare as to_char
            // text, so one without two-digit day and month matches nothing. A situacao of 'a'
            // becomes 'A', which is in the list only where decode gives 'A', that is, where
            // data_inativo is null.
            return Adaptador.Tabela(sessao, "enge_produto",
                "empresa, produto, desc_produto, complemento, desc_complementar, nome_popular, codigo_barras, tipo_produto, familia_produto, grupo, sub_grupo, "
                + "marca, cor, unidade_compra, unidade_uso, codigo_fabricante, comissao, tolerancia, observacoes, conta_custo, conta_contabil, classif_fiscal, "
                + "situacao_tributaria, sit_trib_ipi, ex_tipi, exc_ibpt, origem, cfop_venda, cfop_compra, genero, portifolio, cadastrado_por, data_cadastro, "
                + "data_inativo, login, peso_bruto, peso_liquido, utiliza_peso, bitola, dimensoes, largura, comprimento, fator, polegada, espessura, "
                + "controla_estoque, local_armazenagem, estoque_minimo, estoque_maximo, prazo_garantia, qtde_pallet, qtde_caixa, limite_estoque_negativo, "
                + "comissao_embalamento, comissao_mesa, comissao_despenca, materia_prima, vende_unitario, revisao, posicao, modelo, desenho, local_modelo, "
                + "grau_dificuldade, atualiza_custo_ficha, aplicacao, pei, material, colecao, linha, conjunto, pecas, dureza, tonalidade, altura, litros, "
                + "m2, m3, tipo_embalagem, embalagem_especial, peso_estimado, real_bruto_1, real_bruto_2, real_bruto_3, real_usinado_1, real_usinado_2, real_usinado_3",
                "empresa, produto",
                "empresa = :empresa and upper(desc_produto) like upper(:descricao) || '%' and upper(desc_produto) like '%' || upper(:parte) || '%' "
                + "and upper(nvl(complemento, ' ')) like '%' || upper(:complemento) || '%' and upper(nvl(nome_popular, ' ')) like '%' || upper(:nome_popular) || '%' "
                + "and nvl(to_char(data_cadastro, 'dd/mm/yyyy'), ' ') = nvl(:data_cadastro, nvl(to_char(data_cadastro, 'dd/mm/yyyy'), ' ')) "
                + "and nvl(familia_produto, -1) = nvl(:familia, nvl(familia_produto, -1)) and nvl(grupo, -1) = nvl(:grupo, nvl(grupo, -1)) "
                + "and nvl(upper(:situacao), 'T') in ('T', decode(data_inativo, null, 'A', 'I'))",
                "foto");
        }

        public static OracleDataAdapter ENGE_PRODUTO_MESTRE_CONVERSAO(string sessao)
        {
            // This adapter and the three below filter by empresa only and take no product
            // parameter. Each one reads the rows of all the company's products at once.
            return Adaptador.Tabela(sessao, "enge_produto_mestre_conversao", "empresa, produto, unidade, fator", "empresa, produto, unidade", "empresa = :empresa");
        }

        public static OracleDataAdapter ENGE_PRODUTO_CERTIFICADO(string sessao)
        {
            // validade is read as stored; nothing in this filter leaves out expired certificates.
            return Adaptador.Tabela(sessao, "enge_produto_certificado", "empresa, produto, certificado, descricao, validade", "empresa, produto, certificado", "empresa = :empresa");
        }

        public static OracleDataAdapter ENGE_PRODUTO_SIMILAR(string sessao)
        {
            return Adaptador.Tabela(sessao, "enge_produto_similar", "empresa, produto, produto_similar", "empresa, produto, produto_similar", "empresa = :empresa");
        }

        public static OracleDataAdapter ENGE_PRODUTO_AGREGADO(string sessao)
        {
            return Adaptador.Tabela(sessao, "enge_produto_agregado", "empresa, produto, agregado, qtde", "empresa, produto, agregado", "empresa = :empresa");
        }

        /// <summary>The suppliers of the company's products.</summary>
        public static OracleDataAdapter ADMM_PRODUTO_FORNECEDOR(string sessao)
        {
            // admm_produto_fornecedor has no empresa column in this list, so the company is
            // reached through enge_produto: a supplier row is read when its produto is one of that
            // company's products.
            return Adaptador.Tabela(sessao, "admm_produto_fornecedor", "produto, fornecedor", "produto, fornecedor", "produto in (select produto from enge_produto where empresa = :empresa)");
        }
    }
}
