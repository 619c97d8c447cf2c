/*
 * xUnit tests of FormProduto that run the real form in the test process. Each test's constructor
 * resets the product tables through Banco with fixed rows (P1 and P3 active, P2 inactive), sets
 * the static session, user, company and branch fields of DorriRia.Program by reflection and shows
 * a new form. Dispose then closes that form, answering No to any save question. Tests reach the
 * form's private controls through Tela.Campo, press keys and click through xdotool via Usuario,
 * and type into grids through their editing controls, while Dialogos records every message box so
 * tests can assert what was asked. Parallel runs are turned off for the assembly, since all tests
 * share one database and one display.
 */
using System;
using System.ComponentModel;
using System.Data;
using System.Data.OracleClient;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using C1.Win.C1Input;
using C1.Win.C1InputPanel;
using C1.Win.C1List;
using DorriRia;
using Testes;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace DorriRia.Tests
{
    /// <summary>
    /// FormProduto as DorriRia.exe -sBELVEBEX -uSUPORTE -e1 -f1 opens it, on three products of company 1
    /// (PORCA inactive) with certificates, a supplier and stock.
    /// </summary>
    public class DorriRiaTests : IDisposable
    {
        /// <summary>
        /// As a field initializer, it is created before the constructor body runs, so its timer is
        /// already running when the form is shown.
        /// </summary>
        readonly Dialogos dialogos = new Dialogos();
        readonly FormProduto tela;

        public DorriRiaTests()
        {
            // One command with several statements. The rows it leaves are what the assertions
            // count on: P1 and P3 active and dated 10/01/2025, P2 inactive and dated 11/01/2025,
            // certificates ISO-1 for P1 and ISO-3 for P3, and stock for P1 only.
            Banco.Executa("delete from enge_produto; delete from admm_produto_fornecedor; delete from esto_local_armazenagem; insert into esto_local_armazenagem values (2, 'GALPAO'); delete from esto_estoque; delete from esto_tipo; delete from enge_produto_tipo; delete from sist_unidade; " +
                "insert into enge_produto_tipo values ('P', 'PRODUTO'); insert into sist_unidade values ('UN', 'UNIDADE'), ('CX', 'CAIXA'); insert into esto_tipo values (1, 'LOJA'); " +
                "delete from fisc_classificacao_fiscal; insert into fisc_classificacao_fiscal values (1, '73181500', 'PARAFUSOS DE ACO'), (2, '73182200', 'ARRUELAS'); " +
                "delete from enge_material_tipo; insert into enge_material_tipo (empresa, codigo, descricao) values (1, 10, 'ACO CARBONO'), (1, 20, 'ACO INOX'); " +
                "insert into enge_produto (empresa, produto, desc_produto, complemento, tipo_produto, unidade_compra, unidade_uso, tolerancia, data_cadastro, data_inativo, tipo_embalagem, grupo, sub_grupo, comissao, classif_fiscal, material) values " +
                "(1, 'P1', 'PARAFUSO SEXTAVADO', 'ACO', 'P', 'UN', 'UN', 5, to_date('10/01/2025', 'dd/mm/yyyy'), null, 'PA', 10, 'A', 5, 1, 10), " +
                "(1, 'P2', 'PORCA', 'LATAO', 'P', 'UN', 'UN', 5, to_date('11/01/2025', 'dd/mm/yyyy'), to_date('01/02/2025', 'dd/mm/yyyy'), null, null, null, null, null, null), " +
                "(1, 'P3', 'ARRUELA LISA', 'ACO', 'P', 'CX', 'UN', 5, to_date('10/01/2025', 'dd/mm/yyyy'), null, null, null, null, null, 2, 20); " +
                "insert into enge_produto_certificado values (1, 'P1', 'ISO-1', 'QUALIDADE', null), (1, 'P3', 'ISO-3', 'QUALIDADE', null); " +
                "insert into esto_estoque (empresa, filial, estoque, produto, qtde) values (1, 1, 1, 'P1', 7)");
            // Sets non-public static fields of DorriRia.Program before the form is created.
            // BELVEBEX is the same session Banco uses, so the form and the tests' queries share
            // one database.
            Type Programa = typeof(FormProduto).Assembly.GetType("DorriRia.Program");
            Programa.GetField("Sessao", BindingFlags.Static | BindingFlags.NonPublic).SetValue(null, "BELVEBEX");
            Programa.GetField("Usuario", BindingFlags.Static | BindingFlags.NonPublic).SetValue(null, "SUPORTE");
            Programa.GetField("Empresa", BindingFlags.Static | BindingFlags.NonPublic).SetValue(null, 1);
            Programa.GetField("Filial", BindingFlags.Static | BindingFlags.NonPublic).SetValue(null, 1);
            tela = new FormProduto();
            tela.Show();
        }

        public void Dispose()
        {
            // Queued first so that, if closing asks whether to save, the answer is No and a test's
            // unsaved changes are not written.
            dialogos.Respostas.Enqueue("No");
            // Skipped when a test has already closed the form itself.
            if (!tela.IsDisposed) tela.Close();
            dialogos.Dispose();
        }

        T Campo<T>(string nome) { return Tela.Campo<T>(tela, nome); }

        string Texto(string campo) { return Campo<Control>(campo).Text; }

        /// <summary>
        /// Clicks through the button's PerformClick, not through the mouse.
        /// </summary>
        void Clica(string botao) { Campo<InputButton>(botao).PerformClick(); }

        /// <summary>The products' navigator's count ("de 3").</summary>
        string Contagem() { return Tela.Campo<ToolStripLabel>(Campo<InputDataNavigator>("NavEnge_produto"), "contagem").Text; }

        /// <summary>Keys pressed on the keyboard, where the focus is, as its user presses them ("Tab 2 F10").</summary>
        static void Tecla(string teclas) { Usuario("key " + teclas); }

        /// <summary>What its user does with the keyboard or the mouse (an xdotool command), and the screen's answer.</summary>
        static void Usuario(string acao)
        {
            // Runs the xdotool command, then pumps messages for about 40 × 25 ms = 1 second. The
            // form lives on the test thread without a message loop of its own, so keys and clicks
            // only take effect while DoEvents processes them.
            Programa.Xdotool(acao);
            for (int i = 0; i < 40; i++) { System.Threading.Thread.Sleep(25); Application.DoEvents(); }
        }

        /// <summary>The grid the screen put in the panel, its tab shown as its user shows it.</summary>
        DataGridView Grade(string painel)
        {
            // Single throws unless the panel holds exactly one grid; the walk up the parents finds
            // the tab page holding it, if there is one.
            Control grade = Campo<Control>(painel).Controls.OfType<DataGridView>().Single(), pagina = grade;
            while (!(pagina is TabPage) && pagina != null) pagina = pagina.Parent;
            // Selecting that tab puts the grid on screen, as its user would see it before working
            // in it.
            if (pagina != null) ((TabControl)pagina.Parent).SelectedTab = (TabPage)pagina;
            return (DataGridView)grade;
        }

        static int Indice(DataGridView grade, string coluna) { return grade.Columns.Cast<DataGridViewColumn>().First(c => c.DataPropertyName == coluna).Index; }

        /// <summary>Types into the current row's cell of the column through the grid's editor.</summary>
        static void Digita(DataGridView grade, string coluna, string texto)
        {
            // Stays on the current row, or row 0 when no cell is current, and moves to the column
            // whose DataPropertyName is given.
            grade.CurrentCell = grade.Rows[grade.CurrentCell == null ? 0 : grade.CurrentCell.RowIndex].Cells[Indice(grade, coluna)];
            grade.BeginEdit(true);
            // The text goes into the editing control, and EndEdit commits it, so the grid parses
            // and stores it as if it had been typed.
            grade.EditingControl.Text = texto;
            grade.EndEdit();
        }

        /// <summary>Clicks the grid's new-row line under the first column given and types the row's cells (column, text, ...).</summary>
        static void NovaNaGrade(DataGridView grade, params string[] celulas)
        {
            grade.Focus();
            // A point 3 pixels below the last row's bottom, or below the header when there are no
            // rows, lies in the new-row line; for example, a header 23 high and no rows give y =
            // 26.
            int y = (grade.Rows.Count == 0 ? grade.ColumnHeadersHeight : grade.GetRowDisplayRectangle(grade.Rows.Count - 1, false).Bottom) + 3;
            // OnMouseDown is protected, so it is invoked by reflection to click there without
            // moving the real mouse; x is 3 pixels into the first column given.
            typeof(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic | BindingFlags.Instance)
                .Invoke(grade, new object[] { new MouseEventArgs(MouseButtons.Left, 1, grade.GetColumnDisplayRectangle(Indice(grade, celulas[0]), true).X + 3, y, 0) });
            Application.DoEvents();
            // celulas is read as column, text pairs, each typed into the row the click made
            // current.
            for (int i = 0; i < celulas.Length; i += 2) Digita(grade, celulas[i], celulas[i + 1]);
        }

        /// <summary>
        /// FormattedValue gives the text the grid shows, not the stored value.
        /// </summary>
        static string[] Mostra(DataGridView grade, string coluna) { return grade.Rows.Cast<DataGridViewRow>().Select(r => Convert.ToString(r.Cells[Indice(grade, coluna)].FormattedValue)).ToArray(); }

        [Fact]
        public void Abre_com_os_produtos_ativos_pelos_filtros_navega_e_fecha_sem_perguntar()
        {
            // The filters start at every family, every group and active products only, so inactive
            // P2 is not listed.
            Assert.Equal(new[] { "Todas", "Todos", "Ativos" }, new[] { Texto("cbFamiliaConsulta"), Texto("cbGrupoConsulta"), Texto("cbAtivoInativo") });
            Assert.Equal(new[] { "P1", "P3" }, Mostra(Grade("painelPrincipal"), "produto"));
            Assert.Equal("PARAFUSO SEXTAVADO", Texto("prodDescricao"));
            Assert.Equal("Sim", Campo<C1Combo>("cbAtivo").Text);
            Clica("BtProximo");
            Assert.Equal("P3", Texto("prodCodigo"));
            Assert.Equal("CAIXA", Campo<C1Combo>("cbUnidadeCompra").Text);
            // P3's row sets no storage location, so the combo is empty.
            Assert.Equal("", Campo<C1Combo>("cbLocalArmazenagem").Text);
            Assert.Equal(new[] { "ARRUELAS", "ACO INOX" }, new[] { Campo<C1Combo>("cbClassifFiscal").Text, Campo<C1Combo>("cbMaterial").Text });
            Clica("BtPrimeiro");
            Assert.Equal(new[] { "PARAFUSOS DE ACO", "ACO CARBONO" }, new[] { Campo<C1Combo>("cbClassifFiscal").Text, Campo<C1Combo>("cbMaterial").Text });
            // P1's tipo_embalagem PA shows as the pallet option checked.
            Assert.True(Campo<RadioButton>("RBEmbPallet").Checked);
            // Search ignores case: "p3" finds P3.
            Campo<C1TextBox>("TxtCodigoProcurar").Text = "p3";
            Assert.Equal("ARRUELA LISA", Texto("prodDescricao"));
            // A code that matches no product leaves the current one in place.
            Campo<C1TextBox>("TxtCodigoProcurar").Text = "X9";
            Assert.Equal("P3", Texto("prodCodigo"));
            Assert.Equal(new[] { "ISO-3" }, Mostra(Grade("painelCertificado"), "certificado"));
            // Checks only that the aggregates grid was built with columns.
            Assert.NotEqual(0, Grade("painelAgregados").ColumnCount);
            // Products shown, nothing changed: closing asks nothing.
            tela.Close();
            // Dialogos records every box shown, so an empty list means no save question was asked.
            Assert.Empty(dialogos.Mensagens);
        }

        [Fact]
        public void Consulta_filtra_por_parte_da_descricao_complemento_data_e_situacao_e_limpa_os_campos_sem_produtos()
        {
            // ARR is a part of the description matched only by ARRUELA LISA.
            Campo<C1TextBox>("TxtFiltroParteDescricao").Text = "ARR";
            Clica("BtAtualizar");
            Assert.Equal(new[] { "P3" }, Codigos());
            Campo<C1TextBox>("TxtFiltroParteDescricao").Text = "";
            // Complement "aco" in lower case, date 10/01/2025 and situation T select P1 and P3; P2
            // fails both, being LATAO and dated 11/01/2025.
            Campo<C1TextBox>("TxtFiltrarComplemento").Text = "aco";
            Campo<C1TextBox>("txtDatadecadastro").Text = "10/01/2025";
            Campo<ComboBox>("cbAtivoInativo").SelectedValue = "T";
            Clica("BtAtualizar");
            Assert.Equal(new[] { "P1", "P3" }, Codigos());
            Campo<C1TextBox>("TxtFiltrarComplemento").Text = "";
            Campo<C1TextBox>("txtDatadecadastro").Text = "";
            Campo<ComboBox>("cbAtivoInativo").SelectedValue = "I";
            Clica("BtAtualizar");
            Assert.Equal(new[] { "P2" }, Codigos());
            // NADA matches no description, with the situation filter still on I.
            Campo<C1TextBox>("TxtFiltroParteDescricao").Text = "NADA";
            Clica("BtAtualizar");
            Assert.Empty(Codigos());
            // With no rows, the detail fields are blanked and the navigator counts 0.
            Assert.Equal(new[] { "", "", "" }, new[] { Texto("prodCodigo"), Texto("prodDescricao"), Texto("prodInativadoEm") });
            Assert.Equal("de 0", Contagem());
        }

        /// <summary>
        /// Reads the codes from the enge_produto table of the form's DataSet rather than from the
        /// grid.
        /// </summary>
        string[] Codigos() { return Campo<DataSet>("ds").Tables["enge_produto"].Rows.Cast<DataRow>().Select(r => (string)r["produto"]).ToArray(); }

        [Fact]
        public void Novo_produto_exige_os_obrigatorios_e_grava_so_o_digitado_com_o_usuario_e_a_data()
        {
            Clica("BtInserir");
            Campo<C1TextBox>("prodCodigo").Text = "P9";
            Campo<C1TextBox>("prodDescricao").Text = "REBITE";
            Clica("BtGravar");
            // Saving with the type empty is refused with exactly one message, and nothing is
            // written.
            Assert.Equal(new[] { "Preencha o campo Tipo de produto." }, dialogos.Mensagens);
            Campo<C1Combo>("CBTipoProduto").SelectedValue = "P";
            Campo<C1Combo>("cbUnidadeCompra").SelectedValue = "UN";
            Campo<C1Combo>("cbUnidadeUso").SelectedValue = "UN";
            Campo<C1TextBox>("prodTolerancia").Text = "2";
            Clica("BtGravar");
            // Fields left untouched are stored as null and concatenate as empty. cadastrado_por is
            // the user SUPORTE set in the constructor, data_cadastro is today and portifolio is S.
            Assert.Equal("REBITE|P|UN|2|SUPORTE|" + DateTime.Today.ToString("dd/MM/yyyy") + "|S||||",
                Banco.Valor("select desc_produto||'|'||tipo_produto||'|'||unidade_compra||'|'||tolerancia||'|'||cadastrado_por||'|'||to_char(data_cadastro, 'dd/mm/yyyy')||'|'||portifolio||'|'||" +
                    "data_inativo||'|'||local_armazenagem||'|'||pei||'|'||classif_fiscal from enge_produto where produto = 'P9'"));
        }

        [Fact]
        public void Editar_grava_o_digitado_campo_vazio_como_nulo_e_nada_nos_produtos_so_vistos()
        {
            // Moving to P3 and back visits P3 without changing it; the second query checks that
            // the visit wrote nothing to P3.
            Clica("BtProximo");
            Clica("BtPrimeiro");
            Campo<C1TextBox>("prodNomePopular").Text = "SEXTAVADO";
            // comissao, 5 in the data, is emptied and must be stored as null.
            Campo<C1TextBox>("prodComissao").Text = "";
            // F10 is pressed on the keyboard through xdotool to save.
            Tecla("F10");
            Assert.Equal("SEXTAVADO||||", Banco.Valor("select nome_popular||'|'||comissao||'|'||data_inativo||'|'||local_armazenagem||'|'||pei from enge_produto where produto = 'P1'"));
            Assert.Equal("0", Banco.Valor("select count(*) from enge_produto where produto = 'P3' and (nome_popular is not null or data_inativo is not null or local_armazenagem is not null or pei is not null)"));
        }

        [Fact]
        public void Guias_de_detalhe_tomam_linhas_novas_e_editadas_na_grade_e_as_gravam()
        {
            // Each detail grid gets a row through its new-row line, as a user clicking there would
            // add it.
            NovaNaGrade(Grade("painelMedidasConversao"), "unidade", "CX", "fator", "12");
            NovaNaGrade(Grade("PainelFornecedor"), "fornecedor", "77");
            DataGridView certificados = Grade("painelCertificado");
            // Edits the description of P1's existing ISO-1 row, since the current cell starts on
            // row 0.
            Digita(certificados, "descricao", "QUALIDADE TOTAL");
            NovaNaGrade(certificados, "certificado", "ISO-9", "descricao", "MEIO AMBIENTE");
            NovaNaGrade(Grade("painelSimilar"), "produto_similar", "P3");
            // Agregados are inserted, not changed; F10 pressed in the cell saves the row still being typed.
            NovaNaGrade(Grade("painelAgregados"), "agregado", "P3");
            // Tab moves to the next cell, 2 is typed there as the quantity asserted below, and F10
            // saves while that cell is still being edited.
            Tecla("Tab 2 F10");
            // Clicks Atualizar before the grids are read, and no message may have appeared by
            // then.
            Clica("BtAtualizar");
            Assert.Empty(dialogos.Mensagens);
            // The fator's shown text is parsed and printed without decimals, so the decimal places
            // shown don't matter.
            Assert.Equal(new[] { "CX 12" }, Mostra(Grade("painelMedidasConversao"), "unidade").Zip(Mostra(Grade("painelMedidasConversao"), "fator"), (u, f) => u + " " + decimal.Parse(f).ToString("0")));
            Assert.Equal(new[] { "77" }, Mostra(Grade("PainelFornecedor"), "fornecedor"));
            Assert.Equal(new[] { "QUALIDADE TOTAL", "MEIO AMBIENTE" }, Mostra(Grade("painelCertificado"), "descricao"));
            Assert.Equal(new[] { "P3" }, Mostra(Grade("painelSimilar"), "produto_similar"));
            Assert.Equal(new[] { "P3" }, Mostra(Grade("painelAgregados"), "agregado"));
            // Exactly one aggregate row must exist: P3 with quantity 2, under P1 of company 1.
            Assert.Equal("1|P1|P3|2", Banco.Valor("select empresa||'|'||produto||'|'||agregado||'|'||trim_scale(qtde) from enge_produto_agregado"));

            // F8 pressed in a cell still being typed asks to save it first.
            NovaNaGrade(Grade("painelAgregados"), "agregado", "P2");
            // Tab, then 3 as the quantity, then F8 with the cell still in edit. The form asks to
            // save, Dialogos answers Yes (its default with nothing queued), and P2 3 is stored
            // next to P3 2.
            Tecla("Tab 3 F8");
            Assert.Equal(new[] { "Deseja gravar antes de sair? " }, dialogos.Mensagens);
            Assert.Equal("P2 3,P3 2", Banco.Valor("select string_agg(agregado||' '||trim_scale(qtde), ',' order by agregado) from enge_produto_agregado"));
        }

        [Fact]
        public void F6_num_detalhe_em_edicao_e_depois_de_gravar_por_ele_comeca_um_produto_sem_perder_a_linha()
        {
            // F6 pressed in a certificate's cell still being typed begins a product; the row stays P1's and F10 saves it.
            NovaNaGrade(Grade("painelCertificado"), "certificado", "ISO-9");
            // M and A are typed into the description cell, giving MA.
            Tecla("Tab M A F6");
            // The certificate row stays in the DataSet under P1 although F6 has begun a new
            // product.
            Assert.Contains("P1 ISO-9 MA", Campo<DataSet>("ds").Tables["certificado"].Rows.Cast<DataRow>().Select(r => r["produto"] + " " + r["certificado"] + " " + r["descricao"]));
            // The count includes the blank new product, so P1, P3 and it make 3.
            Assert.Equal(new[] { "", "de 3" }, new[] { Texto("prodCodigo"), Contagem() });
            Campo<C1TextBox>("prodCodigo").Text = "P9";
            Campo<C1TextBox>("prodDescricao").Text = "REBITE";
            Campo<C1Combo>("CBTipoProduto").SelectedValue = "P";
            Campo<C1Combo>("cbUnidadeCompra").SelectedValue = "UN";
            Campo<C1Combo>("cbUnidadeUso").SelectedValue = "UN";
            Campo<C1TextBox>("prodTolerancia").Text = "2";
            // F10 saves P9 together with P1's pending ISO-9 row.
            Tecla("F10");
            // Gravar clicked with a cell being typed saves it, and F6 then begins another product.
            NovaNaGrade(Grade("painelCertificado"), "certificado", "ISO-7");
            // ISO-7 goes under P9, with N typed into its description before the mouse click.
            Tecla("Tab N");
            // The InputButton keeps its clickable CheckBox in a private field, botao; its centre
            // in screen coordinates is clicked with the real mouse, which is then put back.
            Control gravar = Tela.Campo<CheckBox>(Campo<InputButton>("BtGravar"), "botao");
            var ponto = gravar.PointToScreen(new System.Drawing.Point(gravar.Width / 2, gravar.Height / 2));
            Usuario("mousemove " + ponto.X + " " + ponto.Y + " click 1 mousemove restore");
            // F6 after the save begins another product, so the count becomes P1, P3, P9 and the
            // new one, which makes 4.
            Tecla("F6");
            // P3's rows are left out, and ISO-1 keeps its description because this test didn't
            // edit it.
            Assert.Equal("P1 ISO-1 QUALIDADE,P1 ISO-9 MA,P9 ISO-7 N", Banco.Valor("select string_agg(produto||' '||certificado||' '||descricao, ',' order by produto, certificado) from enge_produto_certificado where produto <> 'P3'"));
            Assert.Equal(new[] { "", "de 4" }, new[] { Texto("prodCodigo"), Contagem() });
            Assert.Empty(dialogos.Mensagens);
        }

        [Fact]
        public void Excluir_na_grade_de_produtos_apaga_o_produto_e_seus_detalhes_ao_gravar()
        {
            // The navigator's private button apaga deletes the current product, P1.
            ToolStripButton apaga = Tela.Campo<ToolStripButton>(Campo<InputDataNavigator>("NavEnge_produto"), "apaga");
            apaga.PerformClick();
            Clica("BtGravar");
            // Saving removes P1 together with its certificate, and the form then shows P3.
            Assert.Equal("0|0", Banco.Valor("select (select count(*) from enge_produto where produto = 'P1')||'|'||(select count(*) from enge_produto_certificado where produto = 'P1') from dual"));
            Assert.Equal("P3", Texto("prodCodigo"));
        }

        [Fact]
        public void Fechar_com_alteracoes_pergunta_e_grava()
        {
            Campo<C1TextBox>("prodNomePopular").Text = "SEXTAVADO";
            // Answers the save question with Yes; Dispose's No is only queued after the form has
            // closed.
            dialogos.Respostas.Enqueue("Yes");
            tela.Close();
            Assert.Equal(new[] { "Deseja gravar antes de sair? " }, dialogos.Mensagens);
            Assert.Equal("SEXTAVADO", Banco.Valor("select nome_popular from enge_produto where produto = 'P1'"));
        }

        [Fact]
        public void Campos_ocultos_seguem_ativo_embalagem_grupo_e_pesos()
        {
            // Group 20 with sub-group B is inserted for this test only, and the new form is
            // created after that insert.
            Banco.Executa("delete from admm_sub_grupo; delete from admm_grupo; insert into admm_grupo (empresa, codigo, nome) values (1, 20, 'FIXADORES'); insert into admm_sub_grupo (empresa, grupo, sub_grupo, nome) values (1, 20, 'B', 'METRICOS')");
            // Closing the constructor's form without changes asks nothing.
            tela.Close();
            var nova = new FormProduto();
            nova.Show();
            try
            {
                var ativo = Tela.Campo<C1Combo>(nova, "cbAtivo");
                ativo.SelectedValue = "N";
                // The private Close handler is invoked by reflection after N is chosen, and it
                // must fill prodInativadoEm with today's date in the short format.
                typeof(FormProduto).GetMethod("cbAtivo_Close", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(nova, new object[] { ativo, EventArgs.Empty });
                Assert.Equal(DateTime.Today.ToString("d"), Tela.Campo<C1TextBox>(nova, "prodInativadoEm").Text);
                Tela.Campo<RadioButton>(nova, "RBEmbEspecial").Checked = true;
                Assert.Equal("ES", Tela.Campo<C1TextBox>(nova, "prodTipoEmbalagem").Text);
                Assert.True(Tela.Campo<C1TextBox>(nova, "prodEmbalagemEspecial").Enabled);
                var grupo = Tela.Campo<C1Combo>(nova, "cbGrupoSubGrupo");
                // The value is taken as the padded text the combo keeps for group 20 and sub-group
                // B.
                grupo.SelectedValue = "20  B   ";
                typeof(FormProduto).GetMethod("cbGrupoSubGrupo_Close", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(nova, new object[] { grupo, EventArgs.Empty });
                Tela.Campo<C1.Win.C1Command.C1DockingTab>(nova, "TabGuias").SelectedTab = Tela.Campo<TabPage>(nova, "GuiaPCP");
                var peso = Tela.Campo<C1TextBox>(nova, "prodRealBruto1");
                peso.Text = "abc";
                var validacao = new CancelEventArgs();
                // The Validating handler is called directly; Cancel set to true means abc is
                // refused.
                typeof(FormProduto).GetMethod("prodRealBruto1_Validating", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(nova, new object[] { peso, validacao });
                Assert.True(validacao.Cancel);
                peso.Text = "1,5";
                // Saving must store the product as inactive (I), packaging ES from the special
                // option, group 20 and sub-group B, and weight 1.5.
                Tela.Campo<InputButton>(nova, "BtGravar").PerformClick();
                Assert.Equal("I|ES|20|B|1.5", Banco.Valor("select decode(data_inativo, null, 'A', 'I')||'|'||tipo_embalagem||'|'||grupo||'|'||sub_grupo||'|'||real_bruto_1 from enge_produto where produto = 'P1'"));
            }
            finally
            {
                // In finally, so the new form closes even when an assertion fails, answering No to
                // any save question.
                dialogos.Respostas.Enqueue("No");
                nova.Close();
            }
        }
    }
}
