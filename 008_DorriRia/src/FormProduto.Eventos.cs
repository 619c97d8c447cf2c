/*
 * Loads the lookups and the company's products with their detail tables into one DataSet, then
 * binds the fields and grids to the current product. Hidden code fields, radio buttons and the
 * photo follow the user's navigation. FormProduto_Load must run first, because it fills the
 * adapters, relations and bindings that every other handler reaches through Atual and Linha. A
 * bound field changes its row only when the user edits it. Gravar checks the required columns,
 * saves each table through Classe.Salva, then writes pending photos with separate updates. The
 * sincronizando flag marks changes made by code, so that change handlers neither write back nor
 * set off one another.
 */
namespace DorriRia
{
    using System;
    using System.Collections.Generic;
    using System.ComponentModel;
    using System.Data;
    using System.Data.OracleClient;
    using System.Drawing;
    using System.IO;
    using System.Linq;
    using System.Windows.Forms;
    using C1.Win.C1Input;
    using C1.Win.C1List;
    using C1.Win.C1TrueDBGrid;
    using ClasseBelvebex;

    /// <summary>
    /// The product screen's data and the handlers its designer wires: the company's products with their
    /// detail rows in one DataSet, the fields bound to the current product, the lookups, query, navigation,
    /// new, save and the hidden fields kept in step with their combos.
    /// </summary>
    public partial class FormProduto
    {
        /// <summary>
        /// This name serves both as the DataSet table and as the root of every binding member.
        /// Detail members are "enge_produto.&lt;relation name&gt;".
        /// </summary>
        const string Produtos = "enge_produto";
        readonly global::ClasseBelvebex.ClasseBelvebex Classe = new global::ClasseBelvebex.ClasseBelvebex();
        readonly DataSet ds = new DataSet();
        /// <summary>
        /// Adapters are keyed by the DataSet table each one fills. Load fills all of them, and
        /// Gravar saves six of them; the two stock queries are only read.
        /// </summary>
        readonly Dictionary<string, OracleDataAdapter> adapters = new Dictionary<string, OracleDataAdapter>();
        /// <summary>
        /// Holds photos picked or removed but not yet saved, keyed by product code. A null value
        /// means the photo is removed and is written as NULL. MostraAtual shows an entry here in
        /// place of the row's foto column.
        /// </summary>
        readonly Dictionary<string, byte[]> fotos = new Dictionary<string, byte[]>();
        /// <summary>
        /// Confirma pushes the pending cell edits of these grids into their rows.
        /// </summary>
        readonly List<C1TrueDBGrid> grades = new List<C1TrueDBGrid>();
        /// <summary>
        /// Holds every control bound by Liga, so MostraAtual can clear them when there is no
        /// current product.
        /// </summary>
        readonly List<Control> campos = new List<Control>();
        /// <summary>
        /// This is true while code sets controls from the row, so that the change handlers neither
        /// write back nor cascade.
        /// </summary>
        bool sincronizando;

        /// <summary>
        /// Every binding and navigator on ds and Produtos shares this manager, so setting Position
        /// moves the fields, the navigators and the relation-bound detail grids together.
        /// </summary>
        CurrencyManager Atual { get { return (CurrencyManager)BindingContext[ds, Produtos]; } }

        /// <summary>
        /// This is null when the table is empty or no row is current.
        /// </summary>
        DataRowView Linha { get { return Atual.Count > 0 && Atual.Position >= 0 ? (DataRowView)Atual.Current : null; } }

        private void FormProduto_Load(object sender, EventArgs e)
        {
            // The session is set before anything else, because Grade below calls Classe.CriaGrade
            // and Gravar later calls Classe.Salva.
            Classe.Sessao = Program.Sessao;
            TabGuias.SelectedIndex = 0;

            // Each lookup exposes codigo as value and descricao as text. The ones with :p0 are
            // limited to the current company.
            Lista(CBTipoProduto, "select codigo, descricao from enge_produto_tipo order by 2");
            Lista(cbFamilia, "select codigo, nome descricao from admm_familia_produto where empresa = :p0 order by 2", Program.Empresa);
            // The key is the group padded to 4 characters followed by the sub-group padded to 4.
            // For example, group "12" and sub-group "3" give "12  3   ". MostraAtual builds the
            // same key, and cbGrupoSubGrupo_Close splits it.
            Lista(cbGrupoSubGrupo, "select rpad(a.codigo, 4, ' ')||rpad(b.sub_grupo, 4, ' ') codigo, a.nome||' / '||b.nome descricao from admm_grupo a, admm_sub_grupo b where a.empresa = b.empresa and a.codigo = b.grupo and a.empresa = :p0 order by 2", Program.Empresa);
            Lista(cbMarca, "select codigo, descricao from enge_produto_marca where empresa = :p0 order by 2", Program.Empresa);
            Lista(cbCor, "select cor codigo, descricao from enge_produto_cor where empresa = :p0 order by 2", Program.Empresa);
            Lista(cbUnidadeCompra, "select unidade codigo, nome descricao from sist_unidade order by 2");
            Lista(cbUnidadeUso, "select unidade codigo, nome descricao from sist_unidade order by 2");
            Lista(cbContaCusto, "select codigo, titulo descricao from cust_plano_contas where empresa = :p0 order by 2", Program.Empresa);
            Lista(cbContaContabil, "select conta codigo, descricao from ctbl_plano_contas where empresa = :p0 order by 2", Program.Empresa);
            Lista(cbClassifCodigo, "select codigo, ncm descricao from fisc_classificacao_fiscal order by 2");
            Lista(cbClassifFiscal, "select codigo, descricao from fisc_classificacao_fiscal order by 2");
            Lista(cbSituacaoTribIPI, "select codigo, codigo||' - '||descricao descricao from fisc_sit_trib_ipi order by 1");
            Lista(cbExtipi, "select codigo, codigo||' - '||descricao descricao from fisc_ex_tipi order by 1");
            Lista(cbGeneroProduto, "select codigo, codigo||' - '||descricao descricao from fisc_genero order by 1");
            Lista(prodOrigemCST, "select '0' codigo, '0 - Nacional' descricao from dual union all select '1', '1 - Estrangeira, importação direta' from dual union all select '2', '2 - Estrangeira, adquirida no mercado interno' from dual");
            Lista(cbLocalArmazenagem, "select codigo, descricao from esto_local_armazenagem order by 2");
            Lista(cbLocalModelo, "select codigo, descricao from enge_local_modelo order by 2");
            Lista(cbGrauDificuldade, "select codigo, descricao from enge_grau_dificuldade order by 2");
            Lista(cbMaterial, "select codigo, descricao from enge_material_tipo where empresa = :p0 order by 2", Program.Empresa);
            Lista(cbMaterialCodigo, "select codigo, to_char(codigo) descricao from enge_material_tipo where empresa = :p0 order by 1", Program.Empresa);
            // The key is the collection padded to 4 characters followed by the line unpadded. For
            // example, collection "7" and line "15" give "7   15".
            Lista(cbColecaoLinha, "select rpad(c.codigo, 4, ' ')||l.linha codigo, c.nome||' / '||l.descricao descricao from enge_colecao c, enge_linha l where l.colecao = c.codigo order by 2");
            Lista(cbPEI, "select 1 codigo, 'PEI 1' descricao from dual union all select 2, 'PEI 2' from dual union all select 3, 'PEI 3' from dual union all select 4, 'PEI 4' from dual union all select 5, 'PEI 5' from dual");
            foreach (C1Combo simNao in new[] { cbAtivo, cbPeso, cbPortifolio, cbControlaEstoque, cbMateriaPrima, cbVendeUnitario, cbAtualizaCustoFicha })
                Lista(simNao, "select 'S' codigo, 'Sim' descricao from dual union all select 'N', 'Não' from dual");
            // The query combos add a -1 entry meaning all, and Filtros turns that entry into NULL.
            Lista(cbFamiliaConsulta, "select codigo, nome descricao from admm_familia_produto where empresa = :p0 union all select -1, 'Todas' from dual order by 2", Program.Empresa);
            Lista(cbGrupoConsulta, "select codigo, nome descricao from admm_grupo where empresa = :p0 union all select -1, 'Todos' from dual order by 2", Program.Empresa);
            Lista(cbAtivoInativo, "select 'A' codigo, 'Ativos' descricao from dual union all select 'I', 'Inativos' from dual union all select 'T', 'Todos' from dual");
            // The value is -1m because the numeric codigo column comes back as decimal, and
            // SelectedValue only matches a value of the same type.
            cbFamiliaConsulta.SelectedValue = -1m;
            cbGrupoConsulta.SelectedValue = -1m;
            cbAtivoInativo.SelectedValue = "A";

            adapters[Produtos] = SEngenharia.SEngenharia.ENGE_PRODUTO(Program.Sessao);
            adapters["conversao"] = SEngenharia.SEngenharia.ENGE_PRODUTO_MESTRE_CONVERSAO(Program.Sessao);
            adapters["fornecedor"] = SEngenharia.SEngenharia.ADMM_PRODUTO_FORNECEDOR(Program.Sessao);
            adapters["certificado"] = SEngenharia.SEngenharia.ENGE_PRODUTO_CERTIFICADO(Program.Sessao);
            adapters["similar"] = SEngenharia.SEngenharia.ENGE_PRODUTO_SIMILAR(Program.Sessao);
            adapters["agregado"] = SEngenharia.SEngenharia.ENGE_PRODUTO_AGREGADO(Program.Sessao);
            // Both stock queries are limited to the company. The total sums qtde over all branches
            // per product and stock type.
            adapters["estoque"] = Adaptador.Consulta(Program.Sessao, "select e.produto, e.filial, t.nome desc_estoque, e.complemento, e.qtde from esto_estoque e, esto_tipo t where t.estoque = e.estoque and e.empresa = :empresa order by e.filial, t.nome");
            adapters["estoque_total"] = Adaptador.Consulta(Program.Sessao, "select e.produto, t.nome desc_estoque, sum(e.qtde) qtde from esto_estoque e, esto_tipo t where t.estoque = e.estoque and e.empresa = :empresa group by e.produto, t.nome order by t.nome");
            // Only these two queries get their empresa parameter here. The loop below sets one
            // named empresa on every adapter, so each select must declare it or the indexer
            // throws.
            foreach (string consulta in new[] { "estoque", "estoque_total" })
                adapters[consulta].SelectCommand.Parameters.Add(new OracleParameter("empresa", Program.Empresa));
            // The filter parameters get their values before the first Fill, so the first load uses
            // the screen's defaults: active products of all families and groups.
            Filtros();
            foreach (var a in adapters)
            {
                a.Value.SelectCommand.Parameters["empresa"].Value = Program.Empresa;
                a.Value.Fill(ds, a.Key);
            }
            // A new product takes the company through the column default. TableNewRow stamps user
            // and date and sets portifolio to "S".
            ds.Tables[Produtos].Columns["empresa"].DefaultValue = Program.Empresa;
            ds.Tables[Produtos].TableNewRow += (s, ev) =>
            {
                ev.Row["login"] = Program.Usuario;
                ev.Row["cadastrado_por"] = Program.Usuario;
                ev.Row["data_cadastro"] = DateTime.Today;
                ev.Row["portifolio"] = "S";
            };
            // These details join a product by empresa and produto. Passing false creates no
            // constraints, so detail rows are not checked against the product table.
            DataColumn[] chave = { ds.Tables[Produtos].Columns["empresa"], ds.Tables[Produtos].Columns["produto"] };
            foreach (string detalhe in new[] { "conversao", "certificado", "similar", "agregado" })
                ds.Relations.Add(detalhe, chave, new[] { ds.Tables[detalhe].Columns["empresa"], ds.Tables[detalhe].Columns["produto"] }, false);
            // These details join by produto alone, and the stock queries are already limited to
            // the company by their where clause.
            foreach (string detalhe in new[] { "fornecedor", "estoque", "estoque_total" })
                ds.Relations.Add(detalhe, chave[1], ds.Tables[detalhe].Columns["produto"], false);

            // Two grids show the product table, and only the second is editable. A member with a
            // relation path makes a grid list only the current product's children.
            Grade(painelPrincipal, Produtos, false);
            Grade(painelEngeProduto, Produtos, true);
            Grade(painelMedidasConversao, Produtos + ".conversao", true);
            Grade(PainelFornecedor, Produtos + ".fornecedor", true);
            Grade(painelCertificado, Produtos + ".certificado", true);
            Grade(painelSimilar, Produtos + ".similar", true);
            // In the agregado grid, rows can still be added and deleted, but existing cells cannot
            // be edited.
            Grade(painelAgregados, Produtos + ".agregado", true).AllowUpdate = false;
            Grade(painelEstoqueMaster, Produtos + ".estoque_total", false);
            Grade(painelEstoqueLocal, Produtos + ".estoque", false);
            NavConsultaProduto.SetDataBinding(ds, Produtos);
            NavEnge_produto.SetDataBinding(ds, Produtos);
            NavEngeProdutoMestreConversao.SetDataBinding(ds, Produtos + ".conversao");
            NavAdmmProdutoFornecedor.SetDataBinding(ds, Produtos + ".fornecedor");
            NavEngeProdutoCertificado.SetDataBinding(ds, Produtos + ".certificado");
            NavEngeProdutoSimilar.SetDataBinding(ds, Produtos + ".similar");
            NavEngeProdutoAgregado.SetDataBinding(ds, Produtos + ".agregado");

            // A column passed more than one control, such as bitola below, shows in each of them,
            // and an edit in any of them writes it.
            Liga("produto", prodCodigo);
            Liga("desc_produto", prodDescricao);
            Liga("complemento", prodComplemento);
            Liga("nome_popular", prodNomePopular);
            Liga("codigo_barras", prodCodigoBarrasEAN13);
            Liga("codigo_fabricante", prodFabricante);
            Liga("comissao", prodComissao);
            Liga("tolerancia", prodTolerancia);
            Liga("observacoes", prodObservacoes);
            Liga("situacao_tributaria", prodSituacaoTributaria);
            Liga("exc_ibpt", prodExcIBPT);
            Liga("cfop_venda", prodCfopVenda);
            Liga("cfop_compra", prodCfopCompra);
            Liga("cadastrado_por", prodCadastradoPor);
            Liga("data_cadastro", prodCadastradoEm);
            Liga("data_inativo", prodInativadoEm);
            Liga("login", prodLogin);
            Liga("empresa", prodEmpresa);
            Liga("grupo", prodGrupo);
            Liga("sub_grupo", prodSubGrupo);
            Liga("colecao", prodColecao);
            Liga("linha", prodLinha);
            Liga("tipo_embalagem", prodTipoEmbalagem);
            Liga("embalagem_especial", prodEmbalagemEspecial);
            Liga("peso_bruto", prodPesoBruto);
            Liga("peso_liquido", prodPesoLiquido);
            Liga("bitola", prodBitola, prodBitolaGuiaBasica);
            Liga("dimensoes", prodDimensoes, prodDimensoesGuiaBasica);
            Liga("largura", prodLargura, prodLarguraGuiaBasica);
            Liga("comprimento", prodComprimento, prodComprimentoGuiaBasica);
            Liga("fator", prodFator, prodFatorGuiaBasica);
            Liga("polegada", prodPolegadaGuiaBasica);
            Liga("espessura", prodEspessuraGuiaBasica);
            Liga("estoque_minimo", prodEstoqueMinimo);
            Liga("estoque_maximo", prodEstoqueMaximo);
            Liga("prazo_garantia", prodPrazoGarantia);
            Liga("qtde_pallet", prodQtdePallet);
            Liga("qtde_caixa", prodQtdeCaixa);
            Liga("limite_estoque_negativo", prodEstoqueNegativo);
            Liga("comissao_embalamento", prodComissaoEmbalamento);
            Liga("comissao_mesa", prodComissaoMesa);
            Liga("comissao_despenca", prodComissaoDespenca);
            Liga("revisao", prodRevisao);
            Liga("posicao", prodPosicao);
            Liga("modelo", prodModelo);
            Liga("desenho", prodDesenho);
            Liga("aplicacao", prodAplicacao);
            Liga("conjunto", prodConjunto);
            Liga("pecas", prodPecas);
            Liga("dureza", prodDureza);
            Liga("tonalidade", prodTonalidade);
            Liga("altura", prodAltura);
            Liga("litros", prodLitros);
            Liga("m2", prodM2);
            Liga("m3", prodM3);
            Liga("peso_estimado", prodPesoEstimado);
            Liga("real_bruto_1", prodRealBruto1);
            Liga("real_bruto_2", prodRealBruto2);
            Liga("real_bruto_3", prodRealBruto3);
            Liga("real_usinado_1", prodRealUsinado1);
            Liga("real_usinado_2", prodRealUsinado2);
            Liga("real_usinado_3", prodRealUsinado3);
            // Combos bind by SelectedValue, so each column must hold codes of the type its lookup
            // returns.
            Liga("tipo_produto", CBTipoProduto);
            Liga("familia_produto", cbFamilia);
            Liga("marca", cbMarca);
            Liga("cor", cbCor);
            Liga("unidade_compra", cbUnidadeCompra);
            Liga("unidade_uso", cbUnidadeUso);
            Liga("conta_custo", cbContaCusto);
            Liga("conta_contabil", cbContaContabil);
            Liga("classif_fiscal", cbClassifCodigo);
            Liga("sit_trib_ipi", cbSituacaoTribIPI);
            Liga("ex_tipi", cbExtipi);
            Liga("origem", prodOrigemCST);
            Liga("genero", cbGeneroProduto);
            Liga("portifolio", cbPortifolio);
            Liga("utiliza_peso", cbPeso);
            Liga("controla_estoque", cbControlaEstoque);
            Liga("local_armazenagem", cbLocalArmazenagem);
            Liga("materia_prima", cbMateriaPrima);
            Liga("vende_unitario", cbVendeUnitario);
            Liga("local_modelo", cbLocalModelo);
            Liga("grau_dificuldade", cbGrauDificuldade);
            Liga("atualiza_custo_ficha", cbAtualizaCustoFicha);
            Liga("pei", cbPEI);
            // Material is bound through the code combo. cbMaterial is kept in step by MostraAtual
            // and cbMaterial_SelChange, just as cbClassifFiscal mirrors cbClassifCodigo.
            Liga("material", cbMaterialCodigo);
            // Each change of the current product re-syncs the unbound controls. The direct call
            // does the same for the first product.
            Atual.CurrentChanged += (s, ev) => MostraAtual();
            MostraAtual();
        }

        /// <summary>Fills a combo with the codigo and descricao columns of sql, its values bound as :p0, :p1...</summary>
        void Lista(ComboBox combo, string sql, params object[] valores)
        {
            OracleDataAdapter consulta = Adaptador.Consulta(Program.Sessao, sql);
            // Parameters are named p0, p1 and onward in the order of valores, matching :p0, :p1 in
            // the sql. A query without placeholders gets none.
            for (int i = 0; i < valores.Length; i++) consulta.SelectCommand.Parameters.Add(new OracleParameter("p" + i, valores[i]));
            var tabela = new DataTable();
            consulta.Fill(tabela);
            combo.DisplayMember = "descricao";
            combo.ValueMember = "codigo";
            combo.DataSource = tabela;
        }

        /// <summary>A grid of the house's style on the member of ds, in the panel; an editable one takes new rows in its new-row line.</summary>
        C1TrueDBGrid Grade(Panel painel, string membro, bool editavel)
        {
            C1TrueDBGrid grade = Classe.CriaGrade(0);
            // A read-only grid cannot add, delete or update rows.
            if (!editavel) grade.AllowAddNew = grade.AllowDelete = grade.AllowUpdate = false;
            painel.Controls.Add(grade);
            grade.SetDataBinding(ds, membro);
            // Every grid is registered so that Confirma can commit its pending cell edit.
            grades.Add(grade);
            return grade;
        }

        /// <summary>
        /// Binds the controls to a column of the current product, a text box by its text and a combo by its
        /// value. The row takes a field's value when the user changes it, not when a product is shown
        /// (Mono's binding writes back each value it shows); an empty field is NULL (Mono parses it as 0001-01-01 or fails).
        /// </summary>
        void Liga(string coluna, params Control[] controles)
        {
            foreach (Control c in controles)
            {
                campos.Add(c);
                // With DataSourceUpdateMode.Never the control never writes the row by itself. Only
                // the WriteValue call in mudou does.
                Binding b = c.DataBindings.Add(c is ComboBox ? "SelectedValue" : "Text", ds, Produtos + "." + coluna, true, DataSourceUpdateMode.Never);
                // A database NULL shows as empty text, or as no selection in a combo.
                b.NullValue = c is ComboBox ? null : "";
                b.DataSourceNullValue = DBNull.Value;
                // Date columns show as short dates.
                if (ds.Tables[Produtos].Columns[coluna].DataType == typeof(DateTime)) b.FormatString = "d";
                // Blank or whitespace-only text is stored as NULL instead of being parsed.
                b.Parse += (s, e) => { if (e.Value is string && ((string)e.Value).Trim().Length == 0) e.Value = DBNull.Value; };
                bool mostrando = false;
                // Format fires while the binding pushes the row into the control. Any TextChanged
                // or SelectedValueChanged raised until the ControlUpdate completes counts as
                // display, not as a user edit.
                b.Format += (s, e) => mostrando = true;
                b.BindingComplete += (s, e) => { if (e.BindingCompleteContext == BindingCompleteContext.ControlUpdate) mostrando = false; };
                // The value is written only for a user edit: not while displaying, not while code
                // is syncing, and only when a product is current.
                EventHandler mudou = (s, e) => { if (!mostrando && !sincronizando && Linha != null) b.WriteValue(); };
                if (c is ComboBox) ((ComboBox)c).SelectedValueChanged += mudou; else c.TextChanged += mudou;
            }
        }

        /// <summary>The combos and pictures not bound to a column, set from the current product.</summary>
        void MostraAtual()
        {
            // The flag keeps the handlers set off below from writing values back into the row. The
            // finally block clears it even if loading the image throws.
            sincronizando = true;
            try
            {
                DataRowView linha = Linha;
                // Without a product, every bound control is emptied, because the bindings have no
                // row to show.
                if (linha == null)
                    foreach (Control c in campos)
                        if (c is ComboBox) ((ComboBox)c).SelectedIndex = -1; else c.Text = "";
                // cbAtivo is derived, not bound: a NULL data_inativo shows "S", and any date shows
                // "N".
                cbAtivo.SelectedValue = linha == null ? null : linha["data_inativo"] is DBNull ? "S" : "N";
                // This builds the same 8-character key as the lookup. For example, grupo "12" and
                // sub_grupo "3" select "12  3   ".
                cbGrupoSubGrupo.SelectedValue = linha == null ? "" : Convert.ToString(linha["grupo"]).PadRight(4) + Convert.ToString(linha["sub_grupo"]).PadRight(4);
                cbColecaoLinha.SelectedValue = linha == null ? "" : Convert.ToString(linha["colecao"]).PadRight(4) + Convert.ToString(linha["linha"]);
                cbMaterial.SelectedValue = linha == null ? null : linha["material"];
                cbClassifFiscal.SelectedValue = linha == null ? null : linha["classif_fiscal"];
                // A pending entry in fotos wins, even a null one for a removed photo. Otherwise
                // the row's foto column is used, and a non-byte value gives no photo.
                byte[] foto = linha == null ? null : fotos.ContainsKey(Convert.ToString(linha["produto"])) ? fotos[Convert.ToString(linha["produto"])] : linha["foto"] as byte[];
                prodFoto.Image = foto == null ? null : Image.FromStream(new MemoryStream(foto));
                // Runs the packaging sync so the radio buttons match the hidden code of the shown
                // product.
                prodTipoEmbalagem_TextChanged(prodTipoEmbalagem, EventArgs.Empty);
            }
            finally { sincronizando = false; }
        }

        /// <summary>
        /// CurrencyManager clamps Position to the valid range, so these buttons stop at the ends.
        /// At position 0, Anterior sets -1, which stays at 0.
        /// </summary>
        private void BtPrimeiro_Click(object sender, EventArgs e) { Atual.Position = 0; }

        private void BtAnterior_Click(object sender, EventArgs e) { Atual.Position = Atual.Position - 1; }

        private void BtProximo_Click(object sender, EventArgs e) { Atual.Position = Atual.Position + 1; }

        private void BtUltimo_Click(object sender, EventArgs e) { Atual.Position = Atual.Count - 1; }

        /// <summary>Queries the company's products by the filters, after offering to save what is pending.</summary>
        private void BtRefresh_Click(object sender, EventArgs e)
        {
            // The refresh stops when the user chose to save and a required field was missing.
            if (!VerificaGravacao()) return;
            Filtros();
            fotos.Clear();
            // Only the product table is refilled. The detail tables keep the rows loaded at Load
            // and are reached through the relations.
            ds.Tables[Produtos].Clear();
            adapters[Produtos].Fill(ds, Produtos);
            Atual.Position = 0;
            // MostraAtual is called directly so the unbound controls show the refilled first
            // product.
            MostraAtual();
        }

        /// <summary>The product query takes the filters as the screen shows them.</summary>
        void Filtros()
        {
            // The product select must declare each of these parameter names.
            OracleParameterCollection p = adapters[Produtos].SelectCommand.Parameters;
            p["descricao"].Value = Filtro(TxtFiltrarDescricao.Text);
            p["parte"].Value = Filtro(TxtFiltroParteDescricao.Text);
            p["complemento"].Value = Filtro(TxtFiltrarComplemento.Text);
            p["nome_popular"].Value = Filtro(TxtFiltroNomePopular.Text);
            p["data_cadastro"].Value = Filtro(txtDatadecadastro.Text);
            // The value is compared as a string, so the decimal -1m of "Todas" matches "-1" and
            // becomes NULL.
            p["familia"].Value = Convert.ToString(cbFamiliaConsulta.SelectedValue) == "-1" ? DBNull.Value : cbFamiliaConsulta.SelectedValue;
            p["grupo"].Value = Convert.ToString(cbGrupoConsulta.SelectedValue) == "-1" ? DBNull.Value : cbGrupoConsulta.SelectedValue;
            // With nothing selected, the situation filter falls back to "T".
            p["situacao"].Value = cbAtivoInativo.SelectedValue ?? "T";
        }

        /// <summary>
        /// Blank text becomes NULL, and any other text is trimmed; for example, "  abc " becomes
        /// "abc".
        /// </summary>
        static object Filtro(string texto) { return texto.Trim().Length == 0 ? (object)DBNull.Value : texto.Trim(); }

        private void BtInserir_Click(object sender, EventArgs e)
        {
            // AddNew appends a row that TableNewRow has already stamped and makes it current.
            Atual.AddNew();
            MostraAtual();
            cbAtivo.SelectedValue = "S";
            prodCodigo.Focus();
        }

        private void BtGravar_Click(object sender, EventArgs e) { Gravar(); }

        /// <summary>Saves the products and their details after checking the required fields; false when nothing was saved.</summary>
        bool Gravar()
        {
            // Pending grid and field edits are committed first, so the RowState checks below see
            // them.
            Confirma();
            foreach (DataRow r in ds.Tables[Produtos].Rows)
            {
                // Only added or modified products are checked, and deleted and unchanged rows are
                // skipped.
                if (r.RowState != DataRowState.Added && r.RowState != DataRowState.Modified) continue;
                // Each required column is paired with its label for the message. NULL, empty or
                // whitespace-only fails.
                foreach (var campo in new[] { Tuple.Create("desc_produto", LblDescricao), Tuple.Create("tipo_produto", LblTipoProduto), Tuple.Create("unidade_compra", LblUnidadeCompra), Tuple.Create("unidade_uso", LblUnidadeUso), Tuple.Create("tolerancia", LblTolerancia) })
                    if (Convert.ToString(r[campo.Item1]).Trim().Length == 0)
                    {
                        // The index is taken from the DefaultView, the list the currency manager
                        // walks, so the failing product becomes current.
                        Atual.Position = ds.Tables[Produtos].DefaultView.Cast<DataRowView>().ToList().FindIndex(v => v.Row == r);
                        // The label text is trimmed of colons and spaces, so "Descrição:" is named
                        // as "Descrição".
                        MessageBox.Show("Preencha o campo " + campo.Item2.Text.Trim(':', ' ') + ".", "Cadastro de produtos", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                        // The first failing product and column stop the save before any table is
                        // written.
                        return false;
                    }
            }
            // Products are saved before their details. Each table accepts its changes right after
            // its own save.
            foreach (string tabela in new[] { Produtos, "conversao", "fornecedor", "certificado", "similar", "agregado" })
            {
                Classe.Salva(Program.Sessao, adapters[tabela], ds, ds.Tables[tabela]);
                ds.Tables[tabela].AcceptChanges();
            }
            // Photos are written after the rows, so a newly inserted product already exists when
            // its photo is updated.
            using (OracleConnection cn = Classe.ConexaoBanco())
            {
                cn.Open();
                foreach (var foto in fotos)
                {
                    var cmd = new OracleCommand("update enge_produto set foto = :foto where empresa = :empresa and produto = :produto", cn);
                    cmd.Parameters.Add(new OracleParameter("foto", (object)foto.Value ?? DBNull.Value));
                    cmd.Parameters.Add(new OracleParameter("empresa", Program.Empresa));
                    cmd.Parameters.Add(new OracleParameter("produto", foto.Key));
                    cmd.ExecuteNonQuery();
                }
            }
            fotos.Clear();
            return true;
        }

        /// <summary>Offers to save pending changes; false when the user's save failed a required field.</summary>
        bool VerificaGravacao()
        {
            Confirma();
            // With no row changes and no pending photo, there is nothing to offer.
            if (!ds.HasChanges() && fotos.Count == 0) return true;
            if (MessageBox.Show("Deseja gravar antes de sair? ", "Salvar Cadastro", MessageBoxButtons.YesNo, MessageBoxIcon.Question) != DialogResult.Yes)
            {
                // "Não" discards every DataSet change and pending photo, and the caller proceeds.
                ds.RejectChanges();
                fotos.Clear();
                return true;
            }
            return Gravar();
        }

        /// <summary>Ends the pending edits of the product and of its detail grids, so that they are saved or offered.</summary>
        void Confirma()
        {
            // UpdateData commits the cell being edited in each grid. EndCurrentEdit ends the
            // product row's edit, such as a row just added.
            foreach (C1TrueDBGrid grade in grades) grade.UpdateData();
            Atual.EndCurrentEdit();
        }

        private void FormProduto_FormClosing(object sender, FormClosingEventArgs e)
        {
            // The form stays open when the user chose to save and a required field was missing.
            if (!VerificaGravacao()) e.Cancel = true;
        }

        private void FormProduto_FormClosed(object sender, FormClosedEventArgs e) { ds.Dispose(); }

        /// <summary>F6 new, F8 query, F10 save, as the buttons' tooltips say.</summary>
        private void FormProduto_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.F6) BtInserir_Click(sender, e);
            else if (e.KeyCode == Keys.F8) BtRefresh_Click(sender, e);
            else if (e.KeyCode == Keys.F10) BtGravar_Click(sender, e);
            else return;
            // Only the three function keys are marked handled, and other keys pass on.
            e.Handled = true;
        }

        /// <summary>Positions on the first product whose code starts with the text typed.</summary>
        private void TxtCodigoProcurar_TextChanged(object sender, EventArgs e)
        {
            string codigo = TxtCodigoProcurar.Text.Trim().ToUpper();
            if (codigo.Length == 0) return;
            // The match is a case-insensitive prefix in DefaultView order, so "ab" stops at the
            // first code starting with "AB". No match leaves the position unchanged.
            int i = ds.Tables[Produtos].DefaultView.Cast<DataRowView>().ToList().FindIndex(v => Convert.ToString(v["produto"]).ToUpper().StartsWith(codigo));
            if (i >= 0) Atual.Position = i;
        }

        /// <summary>Double click: the photo from an image file the user picks.</summary>
        private void prodFoto_DoubleClick(object sender, EventArgs e)
        {
            if (Linha == null) return;
            DialogoBox.FileName = "";
            DialogoBox.Filter = "Imagens|*.jpg;*.jpeg;*.png;*.bmp;*.gif";
            if (DialogoBox.ShowDialog() != DialogResult.OK) return;
            // The file's bytes stay pending under the current product code until Gravar. A file
            // that is not a readable image makes Image.FromStream throw in MostraAtual.
            fotos[Convert.ToString(Linha["produto"])] = File.ReadAllBytes(DialogoBox.FileName);
            MostraAtual();
        }

        /// <summary>Right click: the product loses its photo.</summary>
        private void prodFoto_MouseClick(object sender, MouseEventArgs e)
        {
            if (e.Button != MouseButtons.Right || Linha == null || prodFoto.Image == null) return;
            if (MessageBox.Show("Retirar a foto do produto?", "Cadastro de produtos", MessageBoxButtons.YesNo, MessageBoxIcon.Question) != DialogResult.Yes) return;
            // The null entry marks the photo for removal: Gravar writes NULL, and MostraAtual
            // shows no image.
            fotos[Convert.ToString(Linha["produto"])] = null;
            MostraAtual();
        }

        /// <summary>"Não" stamps the inactivation date, "Sim" clears it.</summary>
        private void cbAtivo_Close(object sender, EventArgs e)
        {
            DataRowView linha = Linha;
            if (sincronizando || linha == null) return;
            // "N" stamps today only when no date is set, so an existing date is kept. The text
            // change reaches data_inativo through the handler Liga attached.
            if (Convert.ToString(cbAtivo.SelectedValue) == "N" && linha["data_inativo"] is DBNull) prodInativadoEm.Text = DateTime.Today.ToShortDateString();
            else if (Convert.ToString(cbAtivo.SelectedValue) == "S") prodInativadoEm.Text = "";
        }

        private void cbAtivo_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode != Keys.Enter) return;
            // Enter applies the choice just as closing the dropdown does, then moves to the next
            // field.
            cbAtivo_Close(sender, e);
            SelectNextControl(cbAtivo, true, true, true, true);
        }

        /// <summary>The packaging type is kept as a code in the hidden field; "Especial" takes its text.</summary>
        void Embalagem(RadioButton radio, string codigo)
        {
            // The special packaging text can be edited only while "Especial" is checked.
            prodEmbalagemEspecial.Enabled = RBEmbEspecial.Checked;
            // Only the checked radio writes, and only when the code differs, which stops a loop
            // through prodTipoEmbalagem_TextChanged. The text change then writes tipo_embalagem
            // through Liga's handler.
            if (radio.Checked && !sincronizando && prodTipoEmbalagem.Text != codigo) prodTipoEmbalagem.Text = codigo;
        }

        private void RBEmbSolto_CheckedChanged(object sender, EventArgs e) { Embalagem(RBEmbSolto, "SO"); }

        private void RBEmbPallet_CheckedChanged(object sender, EventArgs e) { Embalagem(RBEmbPallet, "PA"); }

        private void RBEmbCaixaFechada_CheckedChanged(object sender, EventArgs e) { Embalagem(RBEmbCaixaFechada, "CF"); }

        private void RBEmbEspecial_CheckedChanged(object sender, EventArgs e) { Embalagem(RBEmbEspecial, "ES"); }

        private void RBEmbCaixaAberta_CheckedChanged(object sender, EventArgs e) { Embalagem(RBEmbCaixaAberta, "CA"); }

        private void prodTipoEmbalagem_TextChanged(object sender, EventArgs e)
        {
            // The previous flag is restored instead of cleared, because MostraAtual calls this
            // while sincronizando is already true.
            bool antes = sincronizando;
            sincronizando = true;
            // An unknown or empty code leaves every radio unchecked.
            RBEmbSolto.Checked = prodTipoEmbalagem.Text == "SO";
            RBEmbPallet.Checked = prodTipoEmbalagem.Text == "PA";
            RBEmbCaixaFechada.Checked = prodTipoEmbalagem.Text == "CF";
            RBEmbEspecial.Checked = prodTipoEmbalagem.Text == "ES";
            RBEmbCaixaAberta.Checked = prodTipoEmbalagem.Text == "CA";
            prodEmbalagemEspecial.Enabled = RBEmbEspecial.Checked;
            sincronizando = antes;
        }

        /// <summary>The group and sub-group (4 + 4 characters) go to their hidden fields.</summary>
        private void cbGrupoSubGrupo_Close(object sender, EventArgs e)
        {
            string valor = Convert.ToString(cbGrupoSubGrupo.SelectedValue);
            // Only a full 8-character key is split. For example, "12  3   " gives grupo "12" and
            // sub_grupo "3".
            if (sincronizando || valor.Length < 8) return;
            prodGrupo.Text = valor.Substring(0, 4).Trim();
            prodSubGrupo.Text = valor.Substring(4).Trim();
        }

        /// <summary>The collection (4 characters) and line go to their hidden fields.</summary>
        private void cbColecaoLinha_Close(object sender, EventArgs e)
        {
            string valor = Convert.ToString(cbColecaoLinha.SelectedValue);
            // A key of exactly 4 characters gives an empty line. For example, "7   15" gives
            // colecao "7" and linha "15".
            if (sincronizando || valor.Length < 4) return;
            prodColecao.Text = valor.Substring(0, 4).Trim();
            prodLinha.Text = valor.Substring(4).Trim();
        }

        private void cbMaterial_SelChange(object sender, CancelEventArgs e)
        {
            // The value is copied to the code combo bound to material, whose change handler writes
            // the column.
            if (!sincronizando) cbMaterialCodigo.SelectedValue = cbMaterial.SelectedValue;
        }

        private void cbMaterial_Close(object sender, EventArgs e) { cbMaterial_SelChange(sender, new CancelEventArgs()); }

        private void cbClassifFiscal_SelectedValueChanged(object sender, EventArgs e)
        {
            // A null selection is ignored, so clearing the description leaves the fiscal code in
            // place.
            if (!sincronizando && cbClassifFiscal.SelectedValue != null) cbClassifCodigo.SelectedValue = cbClassifFiscal.SelectedValue;
        }

        /// <summary>Enter moves to the next field.</summary>
        void Proximo(Control campo, KeyEventArgs e)
        {
            // Focus moves forward to the next tab stop, including nested controls and wrapping at
            // the end.
            if (e.KeyCode == Keys.Enter) SelectNextControl(campo, true, true, true, true);
        }

        private void prodPesoLiquido_KeyDown(object sender, KeyEventArgs e) { Proximo(prodPesoLiquido, e); }

        private void prodEstoqueNegativo_KeyDown(object sender, KeyEventArgs e) { Proximo(prodEstoqueNegativo, e); }

        private void prodFatorGuiaBasica_KeyDown(object sender, KeyEventArgs e) { Proximo(prodFatorGuiaBasica, e); }

        /// <summary>A weight takes a number or nothing.</summary>
        void Numero(C1TextBox campo, CancelEventArgs e)
        {
            decimal valor;
            // Blank is accepted. decimal.TryParse uses the current culture, so the decimal
            // separator follows it.
            if (campo.Text.Trim().Length == 0 || decimal.TryParse(campo.Text, out valor)) return;
            MessageBox.Show("Informe um número.", "Cadastro de produtos", MessageBoxButtons.OK, MessageBoxIcon.Warning);
            // Cancelling keeps the focus in the field until the text is a number or empty.
            e.Cancel = true;
        }

        private void prodRealBruto1_Validating(object sender, CancelEventArgs e) { Numero(prodRealBruto1, e); }

        private void prodRealBruto2_Validating(object sender, CancelEventArgs e) { Numero(prodRealBruto2, e); }

        private void prodRealBruto3_Validating(object sender, CancelEventArgs e) { Numero(prodRealBruto3, e); }

        private void prodRealUsinado1_Validating(object sender, CancelEventArgs e) { Numero(prodRealUsinado1, e); }

        private void prodRealUsinado2_Validating(object sender, CancelEventArgs e) { Numero(prodRealUsinado2, e); }

        private void prodRealUsinado3_Validating(object sender, CancelEventArgs e) { Numero(prodRealUsinado3, e); }
    }
}
