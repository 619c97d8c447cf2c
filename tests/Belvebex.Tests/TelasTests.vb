Imports System.Data.OracleClient

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The ERP as its user starts it: the connect step with the seeded session, then the screens from
''' the main form's menu.
''' </summary>
Public Class TelasTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates a new instance of the class for each test, so each test gets its own Dialogos.
    ''' Dispose below releases it when the test ends.
    ''' </summary>
    Private ReadOnly Dialogos As New Dialogos()

    Public Sub Dispose() Implements IDisposable.Dispose
        Dialogos.Dispose()
    End Sub

    ''' <summary>Connects as the user does: session, company, user and password, then Conectar.</summary>
    Private Shared Function Conecta(ByVal usuario As String, ByVal senha As String) As DialogResult
        ' A new connect form is built on each call and shown, so its controls exist before they
        ' are filled. The session is set before the user and password, in the order the user fills
        ' them in.
        Dim tela As New Global.Belvebex.BelvebexConecta()
        tela.Show()
        Dialogos.Campo(Of ComboBox)(tela, "cbSessao").SelectedValue = "BELVEBEX"
        Dialogos.Campo(Of TextBox)(tela, "txtUsuario").Text = usuario
        Dialogos.Campo(Of TextBox)(tela, "txtSenha").Text = senha
        ' PerformClick runs the button's handler on this thread, so DialogResult is already set
        ' when it is read below. A refused login leaves it other than OK.
        Dialogos.Campo(Of Button)(tela, "btConectar").PerformClick()
        Dim resultado As DialogResult = tela.DialogResult
        ' The form is disposed only after its result is read, so the next Conecta starts from a
        ' new form.
        tela.Dispose()
        Return resultado
    End Function

    ''' <summary>Opens a screen from the main form's menu and returns it.</summary>
    Private Shared Function Abre(ByVal titulo As String) As Form
        ' Every screen opening logs in first as the seeded user. The assertion stops the test at
        ' once if that login is refused, before the menu is searched.
        Assert.Equal(DialogResult.OK, Conecta("suporte", "suporte"))
        Dim principal As Form = Global.Belvebex.Belvebex.Default
        principal.Show()
        ' The search goes only two levels deep: the top menu items and their direct drop-down
        ' items. Single throws when no item or more than one item carries the title, so a title
        ' must be unique across these two levels.
        Dim item As ToolStripMenuItem = principal.MainMenuStrip.Items.Cast(Of ToolStripMenuItem)().SelectMany(Function(m) m.DropDownItems.Cast(Of ToolStripMenuItem)()).Single(Function(i) i.Text = titulo)
        item.PerformClick()
        ' The item's handler opens the screen as an MDI child, and the active child is taken to be
        ' that screen.
        Return principal.ActiveMdiChild
    End Function

    <Fact>
    Public Sub Conexao_com_usuario_valido_guarda_a_sessao_e_a_empresa()
        ' The user name typed in capitals still connects.
        Assert.Equal(DialogResult.OK, Conecta("SUPORTE", "suporte"))
        ' After connecting, the session, company, branch and user are read back from
        ' BelvebexConecta, and the connection string is read from the main form, built for that
        ' session.
        Assert.Equal("BELVEBEX", Global.Belvebex.BelvebexConecta.Sessao)
        Assert.Equal(1, Global.Belvebex.BelvebexConecta.Default.CodigoEmpresa)
        Assert.Equal(1, Global.Belvebex.BelvebexConecta.CodigoFilial)
        Assert.Equal(1, Global.Belvebex.BelvebexConecta.CodigoUsuario)
        Assert.Equal("belvebex/belvebex@BELVEBEX", Global.Belvebex.Belvebex.StringConexao)
    End Sub

    <Fact>
    Public Sub Usuario_ou_senha_errados_sao_recusados()
        ' A wrong password must give a result other than OK and exactly the one refusal message
        ' below.
        Assert.NotEqual(DialogResult.OK, Conecta("suporte", "errada"))
        Assert.Equal({"Usuário ou senha inválidos."}, Dialogos.Mensagens)
    End Sub

    <Theory>
    <InlineData("Ruas, Bairros, Cidades, Regiões, UF e paises", "Form0031")>
    <InlineData("Cadastro de tabelas básicas do financeiro", "Form0273")>
    <InlineData("Tabelas do PCP", "FormTabelasPCP")>
    <InlineData("Tabelas do Produto", "FormTabelasProduto")>
    <InlineData("Consulta de Estoque", "FormConsultaEstoque")>
    <InlineData("Cálculo Planos e Comissões - Multinivel", "FormMultiCalculo")>
    <InlineData("Contas a receber", "FormRelContasReceber")>
    Public Sub Menu_abre_a_tela(ByVal titulo As String, ByVal tela As String)
        ' Each menu title must open the screen of the given class name, and no message may appear
        ' while it loads.
        Dim f As Form = Abre(titulo)
        Try
            Assert.Equal(tela, f.GetType().Name)
            Assert.Empty(Dialogos.Mensagens)
        Finally
            ' The screen is closed in Finally, so a failed assertion doesn't leave the child open
            ' for the next case of the theory.
            f.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The ERP as Belvebex.exe starts it (Main): a neighbourhood saved with a code that exists fails in
    ''' the screen's handler, reached by a real click on Gravar; the error is shown and the ERP goes on.
    ''' The good row sent before it stays pending: once its code is changed, the next Gravar saves both.
    ''' </summary>
    <Fact>
    Public Sub Erro_de_uma_tela_e_mostrado_e_o_erp_continua()
        ' One neighbourhood with code 1 is seeded, so the second row typed below collides with it
        ' on save.
        Erp("delete from sist_bairro; insert into sist_bairro values (1, 'CENTRO')")
        Dim passo As Integer = 0
        Dim continua As Boolean = False
        ' A WinForms Timer fires on the UI thread inside the message loop that Main runs, so these
        ' steps can act while Main blocks this method. Every 300 ms a tick checks passo and
        ' advances one step only once the screen that step waits for is ready.
        Dim roteiro As New Timer() With {.Interval = 300}
        AddHandler roteiro.Tick,
            Sub()
                Dim conecta As Form = Global.Belvebex.BelvebexConecta.Default
                ' Step 0 waits for the connect form to be visible, then logs in through it.
                If passo = 0 AndAlso conecta.Visible Then
                    passo = 1
                    Dialogos.Campo(Of TextBox)(conecta, "txtUsuario").Text = "suporte"
                    Dialogos.Campo(Of TextBox)(conecta, "txtSenha").Text = "suporte"
                    Dialogos.Campo(Of Button)(conecta, "btConectar").PerformClick()
                ElseIf passo = 1 AndAlso Global.Belvebex.Belvebex.Default.Visible Then
                    passo = 2
                    Dim principal As Form = Global.Belvebex.Belvebex.Default
                    principal.MainMenuStrip.Items.Cast(Of ToolStripMenuItem)().SelectMany(Function(m) m.DropDownItems.Cast(Of ToolStripMenuItem)()).Single(Function(i) i.Text.StartsWith("Ruas")).PerformClick()
                    Dim bairros As DataGridView = Dialogos.Campo(Of DataGridView)(principal.ActiveMdiChild, "c1TDBGridBairro")
                    MostraGuia(bairros)
                    NovaNaGrade(bairros, "codigo", "2", "descricao", "JARDIM")
                    NovaNaGrade(bairros, "codigo", "1", "descricao", "VILA NOVA")
                    ClicaGravar()
                ElseIf passo = 2 AndAlso Dialogos.Mensagens.Count > 0 Then
                    passo = 3
                    continua = Global.Belvebex.Belvebex.Default.ActiveMdiChild IsNot Nothing AndAlso Global.Belvebex.Belvebex.Default.ActiveMdiChild.Visible
                    Digita(Dialogos.Campo(Of DataGridView)(Global.Belvebex.Belvebex.Default.ActiveMdiChild, "c1TDBGridBairro"), "codigo", "3")
                    ClicaGravar()
                ElseIf passo = 3 Then
                    passo = 4
                    Global.Belvebex.Belvebex.Default.Close()
                End If
            End Sub
        roteiro.Start()
        ' Blocks until the main form is closed; the timer drives everything in the meantime.
        Global.Belvebex.Belvebex.Main()
        roteiro.Dispose()
        ' A value of 4 shows that each of the four steps ran.
        Assert.Equal(4, passo)
        Assert.True(continua)
        ' Both typed rows end up saved next to the seeded CENTRO. JARDIM, sent with the failed
        ' save, stayed pending and went through with the second Gravar, together with VILA NOVA
        ' under code 3.
        Assert.Equal("1 CENTRO,2 JARDIM,3 VILA NOVA", ErpValor("select string_agg(codigo||' '||descricao, ',' order by codigo) from sist_bairro"))
        ' Single: the second Gravar must add no message, so the only one is the first save's key
        ' violation.
        Assert.Matches("duplicate key value violates unique constraint ""sist_bairro_pkey""", Dialogos.Mensagens.Single())
    End Sub

    ''' <summary>
    ''' The click is a real mouse click through xdotool at the button's centre, converted to screen
    ''' coordinates, unlike PerformClick. For a button 80 by 24 pixels, the point (40, 12) of the
    ''' button is clicked.
    ''' </summary>
    Private Shared Sub ClicaGravar()
        Dim gravar As Control = Global.Belvebex.Belvebex.Default.ActiveMdiChild.Controls.Find("BtGravarBairro", True).Single()
        Dim ponto As Drawing.Point = gravar.PointToScreen(New Drawing.Point(gravar.Width \ 2, gravar.Height \ 2))
        ' WaitForExit waits only for xdotool to send the events. The click itself is handled when
        ' the message loop runs again after the timer tick returns.
        Process.Start("xdotool", "mousemove " & ponto.X & " " & ponto.Y & " click 1").WaitForExit()
    End Sub

    ''' <summary>
    ''' Five open titles of 2025, two due in March and three in April (one with no representative, one
    ''' in dollars at 5 reais), T1
    ''' split 40/60 between two revenue accounts; a cancelled title stays out. Then the report, for 2025.
    ''' </summary>
    Private Shared Function AbreContasReceber() As Form
        ' Open balances: T1 100 and T2 50 fall due in March; T3 30, T5 20 and T6 10 fall due in
        ' April. T6 is in currency 2, quoted at 5 from January, so it counts as 50. March is 150,
        ' April 30 + 20 + 50 = 100, and the total is 250. T4's 70 has data_cancto set and stays
        ' out. T1 has rows 40 and 60 for accounts 31 and 32.
        Erp("delete from crec_titulo; delete from coml_cliente where codigo in (10, 11); delete from coml_repres where codigo = 20; " &
            "delete from sist_correntista where codigo in (10, 11, 20); delete from sist_moeda; delete from sist_moeda_cotacao; delete from crec_titulo_conta_custo; delete from cust_plano_contas; " &
            "insert into cust_plano_contas values (1, 31, 'VENDAS'), (1, 32, 'SERVICOS'); insert into crec_titulo_conta_custo values (1, 1, 'T1', 31, 40), (1, 1, 'T1', 32, 60); " &
            "insert into sist_moeda values (1, 'R$', 'Real'), (2, 'US$', 'Dolar'); insert into sist_moeda_cotacao values (2, to_date('01/01/2025', 'dd/mm/yyyy'), 5); " &
            "insert into sist_correntista (codigo, nome) values (10, 'CLIENTE A'), (11, 'CLIENTE B'), (20, 'REPRES X'); " &
            "insert into coml_cliente (codigo) values (10), (11); insert into coml_repres (codigo) values (20); " &
            "insert into crec_titulo (empresa, filial, titulo, emissao, vencto, cliente, repres, moeda, saldo, situacao, data_cancto) values " &
            "(1, 1, 'T1', to_date('01/03/2025', 'dd/mm/yyyy'), to_date('10/03/2025', 'dd/mm/yyyy'), 10, 20, 1, 100, 0, null), " &
            "(1, 1, 'T2', to_date('01/03/2025', 'dd/mm/yyyy'), to_date('20/03/2025', 'dd/mm/yyyy'), 11, 20, 1, 50, 0, null), " &
            "(1, 1, 'T3', to_date('01/03/2025', 'dd/mm/yyyy'), to_date('05/04/2025', 'dd/mm/yyyy'), 10, 20, 1, 30, 1, null), " &
            "(1, 1, 'T5', to_date('01/03/2025', 'dd/mm/yyyy'), to_date('15/04/2025', 'dd/mm/yyyy'), 11, null, 1, 20, 0, null), " &
            "(1, 1, 'T6', to_date('01/03/2025', 'dd/mm/yyyy'), to_date('25/04/2025', 'dd/mm/yyyy'), 10, 20, 2, 10, 0, null), " &
            "(1, 1, 'T4', to_date('01/03/2025', 'dd/mm/yyyy'), to_date('05/04/2025', 'dd/mm/yyyy'), 10, 20, 1, 70, 0, to_date('02/03/2025', 'dd/mm/yyyy'))")
        Dim f As Form = Abre("Contas a receber")
        ' The period covers all of 2025, so every seeded due date falls inside it.
        Dialogos.Campo(Of DateTimePicker)(f, "data_inicial").Value = New Date(2025, 1, 1)
        Dialogos.Campo(Of DateTimePicker)(f, "data_final").Value = New Date(2025, 12, 31)
        Return f
    End Function

    <Fact>
    Public Sub Contas_a_receber_agrupa_por_mes_de_vencimento_com_subtotais_arvore_cores_e_grafico()
        Dim f As Form = AbreContasReceber()
        Try
            Dialogos.Campo(Of Button)(f, "BtGerarConsulta_1").PerformClick()
            Dim fg As C1.Win.C1FlexGrid.C1FlexGrid = Dialogos.Campo(Of C1.Win.C1FlexGrid.C1FlexGrid)(f, "fgVencto")
            ' The grid must fill its parent's client area exactly.
            Assert.Equal(fg.Parent.ClientSize, fg.Size)
            ' Row 0 is the header, so rows 1 to Count - 1 are read. Subtotal rows have an empty
            ' titulo, which gives entries such as "=250".
            Dim titulos = Enumerable.Range(1, fg.Rows.Count - 1).Select(Function(r) Convert.ToString(fg(r, "titulo")) & "=" & CDec(fg(r, "valor_aberto")).ToString("0.##")).ToArray()
            ' In tree order: the grand total 250, the March subtotal 150 with T1 and T2, then the
            ' April subtotal 100 with T3, T5 and T6, where T6 is 10 × 5 = 50.
            Assert.Equal({"=250", "=150", "T1=100", "T2=50", "=100", "T3=30", "T5=20", "T6=50"}, titulos)
            ' The month's caption is read on the first title of each group: row 3 is T1, in March,
            ' and row 6 is T3, in April.
            Assert.Equal({"2025/março", "2025/abril"}, {fg(3, "quebra_vencto"), fg(6, "quebra_vencto")})
            Dim visiveis = Function() Enumerable.Range(1, fg.Rows.Count - 1).Where(Function(r) fg.Rows(r).Visible).Count()
            ' At first only the three total rows show (250, 150 and 100). Expanding shows all
            ' eight rows, and two contractions leave only the grand total.
            Assert.Equal(3, visiveis())
            Dialogos.Campo(Of Button)(f, "bt_expandir").PerformClick()
            Assert.Equal(8, visiveis())
            Dialogos.Campo(Of Button)(f, "bt_contrair").PerformClick()
            Dialogos.Campo(Of Button)(f, "bt_contrair").PerformClick()
            Assert.Equal(1, visiveis())

            Dialogos.Campo(Of Button)(f, "bt_retirarCores").PerformClick()
            ' After the colours are removed, the level-0 subtotal style must still have a Tan
            ' background.
            Assert.Equal(Drawing.Color.Tan, fg.Styles(C1.Win.C1FlexGrid.CellStyleEnum.Subtotal0).BackColor)

            Dialogos.Campo(Of Button)(f, "BtGrafico").PerformClick()
            ' The chart opens as a form of its own, found among the open forms by its type name.
            ' Single would fail if an earlier chart were still open, which is why the chart is
            ' closed after reading.
            Dim grafico As Form = Application.OpenForms.Cast(Of Form)().Single(Function(g) g.GetType().Name = "FormGrafico")
            Dim pontos = Dialogos.Campo(Of List(Of KeyValuePair(Of String, Double)))(grafico, "Pontos")
            ' One point for each title, in grid order, with T6 counted at 50, not at its 10 in
            ' dollars.
            Assert.Equal({100.0, 50.0, 30.0, 20.0, 50.0}, pontos.Select(Function(p) p.Value).ToArray())
            grafico.Close()

            Dim folha = Exporta(f, "BtExportarExcel_1", "rel0952.xls")
            ' Nine sheet rows: a header and the eight grid rows, so the last, at index 8, is T6's
            ' row.
            Assert.Equal(9, folha.LastRowNum + 1)
            Assert.Equal("T6", folha.GetRow(8).Cells.Select(Function(c) c.ToString()).First(Function(t) t.StartsWith("T")))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Contas_a_receber_por_conta_receita_divide_o_titulo_e_o_grafico_soma_o_mesmo_que_a_grade()
        Dim f As Form = AbreContasReceber()
        Try
            ' Interest is set to zero so that valor_corrigido must equal valor_aberto in every
            ' row, for example 50/50 for T2.
            Dialogos.Campo(Of TextBox)(f, "TxtJuros").Text = "0"
            Dialogos.Campo(Of C1.Win.C1Command.C1DockingTabPage)(f, "GuiaContaReceita").IsSelected = True
            Dialogos.Campo(Of Button)(f, "BtGerarConsulta_1").PerformClick()
            Dim fg As C1.Win.C1FlexGrid.C1FlexGrid = Dialogos.Campo(Of C1.Win.C1FlexGrid.C1FlexGrid)(f, "fgContaCusto")
            Dim linhas = Enumerable.Range(1, fg.Rows.Count - 1).Select(Function(r) Convert.ToString(fg(r, "titulo")) & "=" & CDec(fg(r, "valor_aberto")).ToString("0.##") & "/" & CDec(fg(r, "valor_corrigido")).ToString("0.##")).ToArray()
            ' By revenue account, the titles without a split stay whole in one group: 150 = 50 +
            ' 30 + 20 + 50. T1's 100 is divided by its percentages into 60 and 40, and each part
            ' sits in its own group.
            Assert.Equal({"=250/250", "=150/150", "T2=50/50", "T3=30/30", "T5=20/20", "T6=50/50", "=60/60", "T1=60/60", "=40/40", "T1=40/40"}, linhas)

            Dialogos.Campo(Of Button)(f, "BtGrafico").PerformClick()
            Dim grafico As Form = Application.OpenForms.Cast(Of Form)().Single(Function(g) g.GetType().Name = "FormGrafico")
            Dim pontos = Dialogos.Campo(Of List(Of KeyValuePair(Of String, Double)))(grafico, "Pontos")
            ' The chart takes the three group subtotals: 150 + 60 + 40 = 250, the same as the
            ' grid's total.
            Assert.Equal({150.0, 60.0, 40.0}, pontos.Select(Function(p) p.Value).ToArray())
            grafico.Close()
        Finally
            f.Close()
        End Try
    End Sub

    <Theory>
    <InlineData("GuiaEmissao", "fgEmissao", 1)>
    <InlineData("GuiaContaBanco", "fgContaBanco", 1)>
    <InlineData("GuiaCliente", "fgCliente", 2)>
    <InlineData("GuiaRepresentante", "fgRepresentante", 2)>
    <InlineData("GuiaCidade", "fgCidade", 1)>
    <InlineData("GuiaCobranca", "fgCobranca", 1)>
    Public Sub Contas_a_receber_cada_guia_agrupa_todos_os_titulos_abertos(ByVal guia As String, ByVal grade As String, ByVal grupos As Integer)
        ' For each tab, the first row with an empty titulo is the grand total of 250, and the
        ' other empty rows are the groups. The groups add up to 250 again, and the rest are the
        ' five open titles, without the cancelled T4.
        Dim f As Form = AbreContasReceber()
        Try
            Dialogos.Campo(Of C1.Win.C1Command.C1DockingTabPage)(f, guia).IsSelected = True
            Dialogos.Campo(Of Button)(f, "BtGerarConsulta_1").PerformClick()
            Dim fg As C1.Win.C1FlexGrid.C1FlexGrid = Dialogos.Campo(Of C1.Win.C1FlexGrid.C1FlexGrid)(f, grade)
            Dim totais = Enumerable.Range(1, fg.Rows.Count - 1).Where(Function(r) Convert.ToString(fg(r, "titulo")) = "").Select(Function(r) CDec(fg(r, "valor_aberto"))).ToArray()
            Assert.Equal(250D, totais(0))
            ' Clients give two groups, A and B; representatives also give two, REPRES X and T5's
            ' empty one. The other tabs put all titles in a single group.
            Assert.Equal(grupos, totais.Length - 1)
            Assert.Equal(250D, totais.Skip(1).Sum())
            Assert.Equal(5, fg.Rows.Count - 1 - totais.Length)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Contas_a_receber_imprime_a_guia_e_procura_o_cliente_pelo_nome()
        Dim f As Form = AbreContasReceber()
        Try
            ' The preview shows the header, every row and the footer (the captions' underscores touch the
            ' first row), at the grid's size: the columns that don't fit go on to further pages.
            Erp("update crec_titulo set saldo = 12000 where titulo = 'T1'")
            ' The tree is expanded before printing so that every title row reaches the paper.
            Clica(f, "BtGerarConsulta_1", "bt_expandir", "BtImprimir_1")
            Dim naPrevia As Integer
            ' naPrevia receives the preview's page count through the ByRef parameter, while the
            ' return value counts the first page's lines.
            Assert.Equal(10, LinhasNaPrevia(naPrevia))
            Assert.Equal(3, naPrevia)
            ' On paper too, each value and caption whole, and each page counted in the footer.
            Erp("update sist_correntista set nome = 'COMERCIAL DE FERRAGENS E PARAFUSOS SAO JOAO LTDA' where codigo = 10")
            Clica(f, "BtGerarConsulta_1", "bt_expandir")
            ' pdftotext separates pages with a form feed, character 12. Empty pieces, such as the
            ' one after the last form feed, are dropped, which leaves the four pages.
            Dim paginas As String() = ImprimeEmPdf(Sub() Clica(f, "BtImprimir_1")).Split(ChrW(12)).Where(Function(p) p.Trim().Length > 0).ToArray()
            ' One message with the report's name for each BtImprimir_1 click: the one before and
            ' the one inside ImprimeEmPdf.
            Assert.Equal({"[rel0952]", "[rel0952]"}, Dialogos.Mensagens)
            Assert.Equal(4, paginas.Length)
            For i As Integer = 0 To 3
                Assert.Contains("Página " & (i + 1) & " de 4", paginas(i))
            Next
            ' The long client name and the wide amounts push columns onto further pages. Page 1
            ' holds month, title and dates, page 2 the client and representative, page 3 the
            ' currency and amounts, with the total 12.150,00 (12000 + 50 + 30 + 20 + 50), and page
            ' 4 the branch.
            Assert.Matches("2025/março +T1 +10/03/2025 +01/03/2025", paginas(0))
            Assert.Matches("COMERCIAL DE FERRAGENS E PARAFUSOS SAO JOAO LTDA +REPRES X", paginas(1))
            Assert.Matches("R\$ +12.000,00 +12.000,00", paginas(2))
            Assert.Contains("12.150,00", paginas(2))
            Assert.Contains("nota_fiscal", paginas(2))
            Assert.Contains("filial", paginas(3))

            Dialogos.Campo(Of TextBox)(f, "tbCliente").Text = "b"
            Dim clientes As ComboBox = Dialogos.Campo(Of ComboBox)(f, "cbCliente")
            Assert.Equal({"CLIENTE B (11)", "Todos os clientes"}, CType(clientes.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("nome"))).ToArray())
            Assert.Equal(-1, clientes.SelectedValue)
        Finally
            f.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Stock of three products in two branches: PARAFUSO (minimum 10) has 5 + 3 in the sales stock
    ''' and 10 in the warehouse, PORCA 20, ARRUELA -2. Then the stock enquiry.
    ''' </summary>
    Private Shared Function AbreConsultaEstoque() As Form
        ' Branch 2 of company 1 is created and given to user 1, so its stock can be chosen in the
        ' branch filter.
        Erp("delete from esto_estoque; delete from enge_produto; delete from esto_tipo; delete from sist_empresa where filial = 2; delete from sist_empresa_usuario where filial = 2; " &
            "insert into sist_empresa (empresa, filial, fantasia) values (1, 2, 'BELVEBEX FILIAL'); insert into sist_empresa_usuario values (1, 2, 1); " &
            "insert into esto_tipo values (1, 'LOJA'), (2, 'DEPOSITO'); " &
            "insert into enge_produto (empresa, produto, desc_produto, unidade_uso, estoque_minimo) values (1, 'P1', 'PARAFUSO', 'UN', 10), (1, 'P2', 'PORCA', 'UN', 1), (1, 'P3', 'ARRUELA', 'UN', null); " &
            "insert into esto_estoque (empresa, filial, estoque, produto, qtde) values (1, 1, 1, 'P1', 5), (1, 2, 1, 'P1', 3), (1, 1, 2, 'P1', 10), (1, 1, 1, 'P2', 20), (1, 1, 1, 'P3', -2)")
        Return Abre("Consulta de Estoque")
    End Function

    Private Shared Function Consulta(ByVal f As Form) As String()
        Dialogos.Campo(Of Button)(f, "BtConsultar").PerformClick()
        Dim fg As C1.Win.C1FlexGrid.C1FlexGrid = Dialogos.Campo(Of C1.Win.C1FlexGrid.C1FlexGrid)(f, "fg")
        ' Each grid row becomes produto/qtde/total_em_estoque, with the quantities printed as
        ' whole numbers.
        Return Enumerable.Range(1, fg.Rows.Count - 1).Select(Function(r) fg(r, "produto").ToString() & "/" & CDec(fg(r, "qtde")).ToString("0") & "/" & CDec(fg(r, "total_em_estoque")).ToString("0")).ToArray()
    End Function

    <Fact>
    Public Sub Consulta_de_estoque_filtra_por_minimo_negativo_e_filial()
        Dim f As Form = AbreConsultaEstoque()
        Try
            ' With the default filters, P1 shows 5 and 3 in the sales stock with the total 5 + 3 =
            ' 8. The warehouse's 10 isn't counted, and P3's -2 is listed first.
            Assert.Equal({"P3/-2/-2", "P1/5/8", "P1/3/8", "P2/20/20"}, Consulta(f))
            Dialogos.Campo(Of ComboBox)(f, "cbProdMin").SelectedValue = "S"
            ' Below minimum: only P1, whose 8 is under 10. P2, with 20 against a minimum of 1, and
            ' P3, with no minimum, drop out.
            Assert.Equal({"P1/5/8", "P1/3/8"}, Consulta(f))
            Dialogos.Campo(Of ComboBox)(f, "cbProdMin").SelectedValue = "N"
            Dialogos.Campo(Of ComboBox)(f, "cbEstoqueNegativo").SelectedValue = "N"
            ' 001002 selects branch 2 of company 1, where only P1's 3 units lie.
            Dialogos.Campo(Of ComboBox)(f, "cbFilial").SelectedValue = "001002"
            Assert.Equal({"P1/3/8"}, Consulta(f))
            ' 000000 and stock -1 lift the branch and stock filters. Each of P1's three rows then
            ' shows the total 5 + 3 + 10 = 18. The lines are sorted as strings because their order
            ' isn't fixed.
            Dialogos.Campo(Of ComboBox)(f, "cbFilial").SelectedValue = "000000"
            Dialogos.Campo(Of ComboBox)(f, "cbEstoque").SelectedValue = -1
            Assert.Equal({"P1/10/18", "P1/3/18", "P1/5/18", "P2/20/20"}, Consulta(f).OrderBy(Function(l) l))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Consulta_de_estoque_recusa_codigo_inexistente_e_exporta_a_planilha()
        Dim f As Form = AbreConsultaEstoque()
        Try
            Dim codigo As Control = Dialogos.Campo(Of Control)(f, "TxtCodigoProduto")
            codigo.Text = "P2"
            ' The Validating handler is invoked directly, as leaving the box would run it. A known
            ' code limits the enquiry to that product.
            Dialogos.Chama(f, "TxtCodigoProduto_Validating", codigo, New System.ComponentModel.CancelEventArgs())
            Assert.Equal({"P2/20/20"}, Consulta(f))
            codigo.Text = "P9"
            Dialogos.Chama(f, "TxtCodigoProduto_Validating", codigo, New System.ComponentModel.CancelEventArgs())
            ' An unknown code shows the message and sets the product combo back to "-1".
            Assert.Equal({"Código de produto não existe."}, Dialogos.Mensagens)
            Assert.Equal("-1", Dialogos.Campo(Of ComboBox)(f, "cbProduto").SelectedValue)

            ' The grid is filled again before exporting. The sheet then has five rows, a header
            ' and the four stock rows, with PARAFUSO in the description column of row 2.
            Consulta(f)
            Dim folha = Exporta(f, "c1Button1", "Rel1153.xls")
            Assert.Equal("Planilha exportada com sucesso", Dialogos.Mensagens.Last())
            Assert.Equal(5, folha.LastRowNum + 1)
            Assert.Equal("PARAFUSO", folha.GetRow(2).GetCell(2).ToString())
        Finally
            f.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Prints from the preview that the action opens, as its user does with the preview's print button, and
    ''' reads the pages that the machine's PDF printer wrote into ~/PDF.
    ''' </summary>
    Private Function ImprimeEmPdf(ByVal imprime As Action) As String
        ' The files already in ~/PDF are remembered, so that only the PDF written by this print is
        ' taken.
        Dim pasta As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Dim antes As String() = If(Directory.Exists(pasta), Directory.GetFiles(pasta), New String() {})
        ' Dialogos.Imprime is on only while the action runs, so the preview it opens is printed,
        ' not just shown.
        Dialogos.Imprime = True
        imprime()
        Dialogos.Imprime = False
        Dim pdf As String = Nothing
        ' Polls every half second for up to 60 seconds, since the printer writes the file after
        ' the action has returned.
        Dim limite As Date = Date.Now.AddSeconds(60)
        Do Until pdf IsNot Nothing OrElse Date.Now > limite
            Threading.Thread.Sleep(500)
            If Directory.Exists(pasta) Then pdf = Directory.GetFiles(pasta, "*.pdf").Except(antes).FirstOrDefault()
        Loop
        ' Fails here if no new PDF appeared within the 60 seconds.
        Assert.NotNull(pdf)
        ' Waits one second more, as the file can appear before it is fully written.
        Threading.Thread.Sleep(1000)
        ' -layout keeps each row's fields on one text line, separated by spaces, which the regular
        ' expressions rely on. The dash sends the text to standard output, which is read whole.
        Using texto As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Return texto.StandardOutput.ReadToEnd()
        End Using
    End Function

    ''' <summary>The lines of text on the first page of the last print preview, drawn as Mono's preview draws it, and its pages.</summary>
    Private Function LinhasNaPrevia(Optional ByRef paginas As Integer = 0) As Integer
        ' PreviewPrintController draws each page to an image instead of a printer.
        ' Dialogos.Previa, the last preview's document, is printed again into it.
        Dim previa As New Drawing.Printing.PreviewPrintController()
        Dialogos.Previa.PrintController = previa
        Dialogos.Previa.Print()
        Dim previstas As Drawing.Printing.PreviewPageInfo() = previa.GetPreviewPageInfo()
        paginas = previstas.Length
        Dim pagina As Drawing.Bitmap = CType(previstas(0).Image, Drawing.Bitmap)
        Dim linhas As Integer = 0
        Dim antes As Boolean = False
        For y As Integer = 0 To pagina.Height - 1
            ' A pixel row counts as ink when any pixel's red value is below 128. A line of text is
            ' a run of inked rows, counted at its first row. Inked rows 10 to 20 and 30 to 40 give
            ' 2.
            Dim tinta As Boolean = Enumerable.Range(0, pagina.Width).Any(Function(x) pagina.GetPixel(x, y).R < 128)
            If tinta AndAlso Not antes Then linhas += 1
            antes = tinta
        Next
        Return linhas
    End Function

    ''' <summary>Exports through the button, saving in a new folder as the user answers the dialog, and reads the sheet.</summary>
    Private Function Exporta(ByVal f As Form, ByVal botao As String, ByVal arquivo As String) As NPOI.SS.UserModel.ISheet
        ' A new empty folder for each export, so the file read is the one just written.
        Dim pasta As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(pasta)
        Dialogos.Campo(Of SaveFileDialog)(f, "DialogoBox").InitialDirectory = pasta
        ' The queued "Save" answers the save dialog, which opens in the folder set just above.
        Dialogos.Respostas.Enqueue("Save")
        Dialogos.Campo(Of Button)(f, botao).PerformClick()
        ' The file is read in the binary Excel format through NPOI's HSSF. The workbook reads the
        ' stream in its constructor, so the sheet is still usable after the stream closes.
        Using planilha As FileStream = File.OpenRead(Path.Combine(pasta, arquivo))
            Return New NPOI.HSSF.UserModel.HSSFWorkbook(planilha).GetSheetAt(0)
        End Using
    End Function

    Private Shared Function Linhas(ByVal f As Form, ByVal tabela As String) As CurrencyManager
        ' The CurrencyManager of the named table in the screen's DataSet "ds". Its Current is the
        ' row that the bound controls show.
        Return CType(f.BindingContext(Dialogos.Campo(Of DataSet)(f, "ds"), tabela), CurrencyManager)
    End Function

    Private Shared Function IndiceDa(ByVal grade As DataGridView, ByVal nome As String) As Integer
        ' Columns are matched by their bound property name in lower case, so the name passed must
        ' be lower case. First throws when no column matches.
        Return grade.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.DataPropertyName.ToLower() = nome).Index
    End Function

    ''' <summary>Types into the current row's cell of the column (the first row's when none), through the grid's editor.</summary>
    Private Shared Sub Digita(ByVal grade As DataGridView, ByVal coluna As String, ByVal texto As String)
        ' Moves to the column on the current row, or on row 0 when no cell is current. Then it
        ' edits through the editing control, so the grid parses and validates the text as it would
        ' after typing.
        grade.CurrentCell = grade.Rows(If(grade.CurrentCell Is Nothing, 0, grade.CurrentCell.RowIndex)).Cells(IndiceDa(grade, coluna))
        grade.BeginEdit(True)
        grade.EditingControl.Text = texto
        grade.EndEdit()
    End Sub

    ''' <summary>Clicks the grid's new-row line under the first column given and types the row's cells (column, text, ...).</summary>
    Private Shared Sub NovaNaGrade(ByVal grade As DataGridView, ByVal ParamArray celulas() As String)
        grade.Focus()
        ' The click lands 3 pixels below the last row, or below the header when the grid has no
        ' rows, which is the new-row line. If the last row ends at 64, y is 67; x is 3 pixels into
        ' the first column given.
        Dim y As Integer = If(grade.Rows.Count = 0, grade.ColumnHeadersHeight, grade.GetRowDisplayRectangle(grade.Rows.Count - 1, False).Bottom) + 3
        ' OnMouseDown is invoked directly, so the new row becomes current as it would after a
        ' click. DoEvents lets the grid handle that before typing starts.
        Dialogos.Chama(grade, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, grade.GetColumnDisplayRectangle(IndiceDa(grade, celulas(0)), True).X + 3, y, 0))
        Application.DoEvents()
        ' celulas holds pairs of column and text, so the loop steps by two and reads i + 1 as the
        ' text.
        For i As Integer = 0 To celulas.Length - 1 Step 2
            Digita(grade, celulas(i), celulas(i + 1))
        Next
    End Sub

    ''' <summary>Clicks the control at the point with the mouse and types the text (if any) on the keyboard, as its user does.</summary>
    Private Shared Sub ClicaEDigita(ByVal controle As Control, ByVal ponto As Drawing.Point, ByVal texto As String)
        ponto = controle.PointToScreen(ponto)
        Dim clique As String = "mousemove " & ponto.X & " " & ponto.Y & " click 1"
        ' With empty text only the click is sent; otherwise the click is followed by xdotool's
        ' type of the text.
        For Each acao As String In If(texto.Length = 0, {clique}, {clique, "type """ & texto & """"})
            Process.Start("xdotool", acao).WaitForExit()
            ' After each action, the messages are pumped for about a second (40 × 25 ms), so the
            ' screen handles the events before the next one.
            For i As Integer = 1 To 40
                Threading.Thread.Sleep(25)
                Application.DoEvents()
            Next
        Next
    End Sub

    ''' <summary>What the grid shows in the column, row by row.</summary>
    Private Shared Function Mostra(ByVal grade As DataGridView, ByVal coluna As String) As String()
        ' FormattedValue is the text the cell shows: for a translated code, that is the name, not
        ' the stored value.
        Return grade.Rows.Cast(Of DataGridViewRow)().Select(Function(r) Convert.ToString(r.Cells(IndiceDa(grade, coluna)).FormattedValue)).ToArray()
    End Function

    ''' <summary>Clicks a button of the screen's input panels.</summary>
    Private Shared Sub Aperta(ByVal f As Form, ByVal botao As String)
        ' Input-panel buttons are clicked through their own PerformClick.
        Dialogos.Campo(Of C1.Win.C1InputPanel.InputButton)(f, botao).PerformClick()
    End Sub

    ''' <summary>Clicks an item of a navigator ("novo", "apaga", "ultimo"...).</summary>
    Private Shared Sub Navega(ByVal f As Form, ByVal navegador As String, ByVal item As String)
        ' The navigator is fetched as Object, then its button by item name. DoEvents lets the
        ' binding move before the test goes on.
        Dialogos.Campo(Of ToolStripButton)(Dialogos.Campo(Of Object)(f, navegador), item).PerformClick()
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub Enderecos_gravam_apagam_atualizam_e_imprimem_ruas_e_numeram_cidades_novas()
        ' One city with code 100 is seeded, so the cities added later are numbered after it.
        Erp("delete from sist_ruas; delete from sist_cidade; insert into sist_cidade (codigo, descricao) values (100, 'CAMPINAS')")
        Dim f As Form = Abre("Ruas, Bairros, Cidades, Regiões, UF e paises")
        Try
            Dim ruas As DataGridView = Dialogos.Campo(Of DataGridView)(f, "c1TDBGridRua")
            NovaNaGrade(ruas, "codigo", "1", "descricao", "rua das flores")
            NovaNaGrade(ruas, "codigo", "2", "descricao", "rua errada")
            ' Gravar takes the row still being typed: the click leaves the grid.
            Aperta(f, "BtGravarRuas")
            Assert.Equal("1 RUA DAS FLORES,2 RUA ERRADA", ErpValor("select string_agg(codigo||' '||descricao, ',' order by codigo) from sist_ruas"))
            ' Deletes the current row, RUA ERRADA, the last one typed.
            Navega(f, "NavSIST_RUA", "apaga")
            Aperta(f, "BtGravarRuas")
            Assert.Equal("1 RUA DAS FLORES", ErpValor("select string_agg(codigo||' '||descricao, ',') from sist_ruas"))
            ' Changed in the database behind the screen; the refresh must bring both changes in.
            Erp("update sist_ruas set descricao = 'RUA DOS IPES' where codigo = 1; insert into sist_ruas (codigo, descricao) values (3, 'RUA DAS PALMEIRAS')")
            Aperta(f, "BtRefreshRuas")
            Assert.Equal({"RUA DOS IPES", "RUA DAS PALMEIRAS"}, Mostra(ruas, "descricao"))
            ' A cell typed and saved with Gravar; then one click on a cell of another row takes what is typed.
            Dim gravar As Control = f.Controls.Find("BtGravarRuas", True).Single()
            ' For rows 0 and 1 in turn, a real click in the description cell and typing, then a
            ' real click on Gravar. Row 1 holds code 3, so the result is 1 RUA DAS ACACIAS and 3
            ' RUA DOS CEDROS, in capitals.
            For Each celula As KeyValuePair(Of Integer, String) In {New KeyValuePair(Of Integer, String)(0, "rua das acacias"), New KeyValuePair(Of Integer, String)(1, "rua dos cedros")}
                Dim area As Drawing.Rectangle = ruas.GetCellDisplayRectangle(IndiceDa(ruas, "descricao"), celula.Key, False)
                ClicaEDigita(ruas, New Drawing.Point(area.X + area.Width \ 2, area.Y + area.Height \ 2), celula.Value)
                ClicaEDigita(gravar, New Drawing.Point(gravar.Width \ 2, gravar.Height \ 2), "")
            Next
            Assert.Equal("1 RUA DAS ACACIAS,3 RUA DOS CEDROS", ErpValor("select string_agg(codigo||' '||descricao, ',' order by codigo) from sist_ruas"))
            Aperta(f, "BtImprimirRua")
            ' Printing must show exactly one message.
            Assert.Single(Dialogos.Mensagens)

            Dim cidades As DataGridView = Dialogos.Campo(Of DataGridView)(f, "c1TDBGridCidade")
            MostraGuia(cidades)
            ' The cities grid must fill its tab's client area.
            Assert.Equal(cidades.Parent.ClientSize, cidades.Size)
            ' Cities typed without a code get the next numbers after the highest: 101 and 102
            ' after 100.
            NovaNaGrade(cidades, "descricao", "LIMEIRA")
            NovaNaGrade(cidades, "descricao", "AMPARO")
            Aperta(f, "BtGravarCidade")
            Assert.Equal("100 CAMPINAS,101 LIMEIRA,102 AMPARO", ErpValor("select string_agg(codigo||' '||descricao, ',' order by codigo) from sist_cidade"))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Cidades_tomam_o_estado_e_a_regiao_das_listas_imprimem_e_enter_passa_ao_campo_seguinte()
        ' States 33 and 35, regions NE and SE, and two cities with no state or region are seeded,
        ' so the lists have something to choose from.
        Erp("delete from sist_cidade; delete from sist_estado_cfop; delete from sist_estado; delete from coml_regiao; " &
            "insert into sist_estado (codigo, descricao, sigla) values (33, 'RIO DE JANEIRO', 'RJ'), (35, 'SAO PAULO', 'SP'); " &
            "insert into coml_regiao values ('NE', 'NORDESTE'), ('SE', 'SUDESTE'); insert into sist_cidade (codigo, descricao) values (3509502, 'CAMPINAS'), (3526902, 'LIMEIRA')")
        Dim f As Form = Abre("Ruas, Bairros, Cidades, Regiões, UF e paises")
        Try
            Dim cidades As DataGridView = Dialogos.Campo(Of DataGridView)(f, "c1TDBGridCidade")
            MostraGuia(cidades)
            ' The names typed into the state and region cells are stored as their codes, 35 and
            ' SE, through the dropdowns' translation.
            Digita(cidades, "estado", "SAO PAULO")
            Digita(cidades, "regiao", "SUDESTE")
            ' Moving to row 1 ends the edit of row 0, so its values are in the row before Gravar.
            cidades.CurrentCell = cidades.Rows(1).Cells(cidades.CurrentCell.ColumnIndex)
            ' Enter moves on, as Tab does.
            Dim antes As Control = f.ActiveControl
            ' Enter sent to the form's key handler must move the focus away from the control that
            ' had it.
            Dialogos.Chama(f, "OnKeyDown", New KeyEventArgs(Keys.Enter))
            Assert.NotSame(antes, f.ActiveControl)
            Aperta(f, "BtGravarCidade")
            Assert.Equal("CAMPINAS 35 SE", ErpValor("select descricao||' '||estado||' '||regiao from sist_cidade where codigo = 3509502"))
            ' The print shows what the grid shows, whole: the 7-digit code, the state's name and the captions.
            Dim pagina As String = ImprimeEmPdf(Sub() Aperta(f, "BtImprimirCidade"))
            Assert.Contains("[" & f.Text & "]", Dialogos.Mensagens)
            ' The printed row holds the code, the city and the names of the state and region, not
            ' their codes.
            Assert.Matches("3509502 +CAMPINAS +SAO PAULO +SUDESTE", pagina)
            Assert.Matches("Código IBGE .* Concorrentes", pagina)
            ' The pib column must stay visible after printing.
            Assert.True(cidades.Columns(IndiceDa(cidades, "pib")).Visible)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Estados_gravam_com_os_cfop_escolhidos_na_lista_e_recarregam()
        ' Two natures of operation, 5102 and 5405, and the state SP are seeded; no CFOP rows exist
        ' yet.
        Erp("delete from sist_cidade; delete from sist_estado_cfop; delete from sist_estado; delete from fisc_nat_operacao; " &
            "insert into fisc_nat_operacao values (1, 5102, 1, 'VENDA', 'VENDA DE MERCADORIA'), (1, 5405, 2, 'ST', 'VENDA COM ST'); " &
            "insert into sist_estado (codigo, descricao, sigla) values (35, 'SAO PAULO', 'SP')")
        Dim f As Form = Abre("Ruas, Bairros, Cidades, Regiões, UF e paises")
        Try
            Dim estados As DataGridView = Dialogos.Campo(Of DataGridView)(f, "c1TDBGridEstado")
            MostraGuia(estados)
            ' A new state row is added through the navigator, not the new-row line.
            Navega(f, "NavSIST_ESTADO", "novo")
            Digita(estados, "codigo", "33")
            Digita(estados, "descricao", "rio de janeiro")
            Digita(estados, "sigla", "RJ")
            ' Row 0 is SP, so the CFOP typed next belongs to it, as the CFOP grid follows the
            ' current state.
            estados.CurrentCell = estados.Rows(0).Cells(IndiceDa(estados, "sigla"))
            ' Choosing by description stores cfop 5102 with its sequence 1 and tipo_saida VENDA.
            NovaNaGrade(Dialogos.Campo(Of DataGridView)(f, "c1TDBGridEstadoCFOP"), "cfop", "VENDA DE MERCADORIA")
            Aperta(f, "BtGravarEstados")
            Assert.Equal({"Tabela de estado gravada com sucesso"}, Dialogos.Mensagens)
            ' The saved CFOP row belongs to state 35, SP, and carries company 1 and branch 1. The
            ' new RJ row is saved in the same Gravar.
            Assert.Equal("RJ|SP 35 5102 1 VENDA 1 1", ErpValor("select (select string_agg(sigla, '|' order by sigla) from sist_estado)||' '||c.estado||' '||c.cfop||' '||c.cfop_seq||' '||c.tipo_saida||' '||c.empresa||' '||c.filial from sist_estado_cfop c"))

            ' A refresh lays the grid again from its rows: the last one is reached.
            Erp("insert into sist_estado (codigo, descricao, sigla) values (41, 'PARANA', 'PR')")
            ' Three rows after the refresh, so ultimo must reach row index 2.
            Aperta(f, "BtRefreshEstados")
            Navega(f, "NavSIST_ESTADO", "ultimo")
            Assert.Equal({"SP", "RJ", "PR"}.OrderBy(Function(x) x), Mostra(estados, "sigla").OrderBy(Function(x) x))
            Assert.Equal(2, estados.CurrentCell.RowIndex)
            ' Its navigator shows the row's number, in a box wide enough to read it.
            Dim posicao As ToolStripTextBox = Dialogos.Campo(Of ToolStripTextBox)(Dialogos.Campo(Of Object)(f, "NavSIST_ESTADO"), "posicao")
            ' The position box counts from one, so row index 2 shows 3.
            Assert.Equal("3", posicao.Text)
            Assert.True(posicao.TextBox.Width > TextRenderer.MeasureText("3", posicao.Font).Width)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Tabelas_do_financeiro_gravam_atualizam_e_imprimem_todas()
        ' Both tables start empty, so the saved rows are the ones typed here.
        Erp("delete from crec_cobranca; delete from crec_alinea")
        Dim f As Form = Abre("Cadastro de tabelas básicas do financeiro")
        Try
            ' The collection grid is used without MostraGuia, on the tab the screen shows first.
            NovaNaGrade(Dialogos.Campo(Of DataGridView)(f, "c1TDBGridCobranca"), "codigo", "1", "nome", "carteira")
            Dim alineas As DataGridView = Dialogos.Campo(Of DataGridView)(f, "c1TDBGridCrecAlinea")
            MostraGuia(alineas)
            NovaNaGrade(alineas, "codigo", "11", "nome", "SEM FUNDOS")
            ' Answers the save confirmation with Yes.
            Dialogos.Respostas.Enqueue("Yes")
            Aperta(f, "BtGravarCrecAlineas")
            Assert.Equal({"Deseja gravar?", "Gravado com sucesso"}, Dialogos.Mensagens)
            ' One Gravar saves both grids, with the names in capitals and the flags set to N for
            ' titulo_descontado and S for cheque_devolvido.
            Assert.Equal("CARTEIRA N|SEM FUNDOS S", ErpValor("select (select nome||' '||titulo_descontado from crec_cobranca)||'|'||(select nome||' '||cheque_devolvido from crec_alinea) from dual"))
            Erp("update crec_alinea set nome = 'CONTA ENCERRADA'")
            ' This button reloads the alíneas grid, which then shows the name changed in the
            ' database.
            Aperta(f, "BtAtualizaLocalEstoque")
            Assert.Equal({"CONTA ENCERRADA"}, Mostra(alineas, "nome"))
            Aperta(f, "BtImprimirCrecAlineas")
            ' The printed title carries the screen's caption in brackets.
            Assert.Contains("[Cadastro de tabelas básicas do financeiro]", Dialogos.Mensagens)
        Finally
            f.Close()
        End Try
    End Sub
    ''' <summary>Shows the tab that holds the control, as its user does before working there.</summary>
    Private Shared Sub MostraGuia(ByVal controle As Control)
        ' Climbs the parents up to the first TabPage. The control must sit on a tab page somewhere
        ' above it, and selecting that page on its TabControl makes the control visible and laid
        ' out.
        Dim pagina As Control = controle
        Do Until TypeOf pagina Is TabPage
            pagina = pagina.Parent
        Loop
        CType(pagina.Parent, TabControl).SelectedTab = CType(pagina, TabPage)
    End Sub

    <Fact>
    Public Sub Tabelas_do_pcp_recarregam_numeram_as_linhas_novas_dao_os_padroes_datam_a_inativacao_e_gravam_ao_fechar()
        ' The sequences restart, so the new codes start at 1. The sist_campo_oculto row names
        ' c1PainelGradeMedidas, which the test then expects hidden.
        Erp("delete from enge_aplicacao; delete from enge_disposicao; delete from enge_material_tipo; delete from enge_medidas; delete from sist_campo_oculto; " &
            "alter sequence enge_aplicacao_seq restart; alter sequence enge_disposicao_seq restart; insert into sist_campo_oculto values (1559, 'c1PainelGradeMedidas')")
        Dim f As Form = Abre("Tabelas do PCP")
        Try
            MostraGuia(Dialogos.Campo(Of Control)(f, "c1PainelMedidas"))
            Assert.Equal({True, False}, {Dialogos.Campo(Of Control)(f, "c1PainelMedidas").Visible, Dialogos.Campo(Of Control)(f, "c1PainelGradeMedidas").Visible})
            Erp("insert into enge_medidas values (9, 'MILIMETRO')")
            ' The aplicação refresh also reloads enge_medidas: its current row is the one just
            ' inserted.
            Aperta(f, "BtRefreshAplicacao")
            Assert.Equal("MILIMETRO", CType(Linhas(f, "enge_medidas").Current, DataRowView)("descricao"))

            ' The codes are locked: the database numbers the new rows, the screen shows them after its reload.
            Dim aplicacao As DataGridView = Dialogos.Campo(Of DataGridView)(f, "c1TDBGridEngeAplicacao")
            MostraGuia(aplicacao)
            NovaNaGrade(aplicacao, "descricao", "FACHADA")
            NovaNaGrade(aplicacao, "descricao", "PAINEL")
            Dim disposicao As DataGridView = Dialogos.Campo(Of DataGridView)(f, "c1TDBGridEngeDisposicao")
            MostraGuia(disposicao)
            NovaNaGrade(disposicao, "descricao", "REFAZER")
            NovaNaGrade(disposicao, "descricao", "SUCATA")
            Dialogos.Respostas.Enqueue("Yes")
            ' One Gravar saves the new rows of both grids. The database numbers them 1 and 2 from
            ' the sequences, with Ativo S and, for disposição, company 1 and controle 1.
            Aperta(f, "BtGravarAplicacao")
            Assert.Equal({"Deseja gravar?", "Cadastro salvo com sucesso"}, Dialogos.Mensagens)
            ' The codes shown come from the screen's reload after the save.
            Assert.Equal({"1", "2"}, Mostra(aplicacao, "codigo"))
            Assert.Equal("1 FACHADA S,2 PAINEL S|1 1 REFAZER 1,1 2 SUCATA 1", ErpValor("select (select string_agg(codigo||' '||descricao||' '||ativo, ',' order by codigo) from enge_aplicacao)||'|'||" &
                "(select string_agg(empresa||' '||codigo||' '||descricao||' '||controle, ',' order by codigo) from enge_disposicao) from dual"))

            MostraGuia(aplicacao)
            Digita(aplicacao, "descricao", "FACHADA VENTILADA")
            Dim material As DataGridView = Dialogos.Campo(Of DataGridView)(f, "c1TDBGridEngeMaterialTipo")
            MostraGuia(material)
            NovaNaGrade(material, "codigo", "3", "descricao", "ACO 1020")
            ' "Não" typed in Ativo is stored as N, and data_inativo is set to today on saving.
            Digita(material, "ativo", "Não")
            Dialogos.Mensagens.Clear()
            Dialogos.Respostas.Enqueue("Yes")
            ' Closing with pending changes asks whether to save. The queued Yes saves the changed
            ' description and the new material type.
            f.Close()
            Assert.Equal({"Deseja gravar antes de sair? ", "Cadastro salvo com sucesso"}, Dialogos.Mensagens)
            Assert.Equal("FACHADA VENTILADA|1 ACO 1020 N " & Date.Today.ToString("dd/MM/yyyy"), ErpValor("select (select descricao from enge_aplicacao where codigo = 1)||'|'||" &
                "(select empresa||' '||descricao||' '||ativo||' '||to_char(data_inativo, 'dd/mm/yyyy') from enge_material_tipo) from dual"))
        Finally
            ' Closing again in Finally covers a failure before the first Close.
            f.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The two report buttons start the reports runtime (stubs/Reports) as c:\Belvebex\oracle\bin\rwrun60.exe:
    ''' Mono finds it at /Belvebex/oracle/bin and runs the name as written from the working folder, with
    ''' its libraries; the session's objects folder H:\Belvebex\Objetos\ is /Belvebex/Objetos. The runtime
    ''' keeps each report in REPORTS60_TMP while it shows it.
    ''' </summary>
    <Fact>
    Public Sub Relatorios_de_colecoes_e_grupos_saem_pelo_runtime_de_relatorios()
        ' One collection with a line is seeded, plus groups of companies 1 and 2 and a sub-group
        ' of group 20.
        Erp("delete from enge_linha; delete from enge_colecao; delete from admm_sub_grupo; delete from admm_grupo; " &
            "insert into enge_colecao values (4, 'INVERNO'); insert into enge_linha values (4, 'L1', 'LISA'); " &
            "insert into admm_grupo (empresa, codigo, nome, codigo_barra) values (1, 20, 'FIXADORES', '7890010000014'), (2, 21, 'DE OUTRA EMPRESA', null); " &
            "insert into admm_sub_grupo (empresa, grupo, sub_grupo, nome) values (1, 20, 'A', 'PARAFUSOS')")
        Dim bin As String = AppDomain.CurrentDomain.BaseDirectory
        Dim pasta As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(pasta)
        Directory.CreateDirectory("/Belvebex/oracle/bin")
        Directory.CreateDirectory("/Belvebex/Objetos")
        File.Copy(Path.Combine(bin, "rwrun60.exe"), "/Belvebex/oracle/bin/rwrun60.exe", True)
        ' Backslashes are ordinary characters in a Linux file name, so this copies the runtime
        ' into the working folder under a file literally named after the Windows path.
        File.Copy(Path.Combine(bin, "rwrun60.exe"), Path.Combine(pasta, "c:\Belvebex\oracle\bin\rwrun60.exe"))
        ' The DLLs and OracleClient.xml are copied beside it into the working folder, where the
        ' runtime runs.
        For Each arquivo As String In Directory.GetFiles(bin, "*.dll").Concat({Path.Combine(bin, "OracleClient.xml")})
            File.Copy(arquivo, Path.Combine(pasta, Path.GetFileName(arquivo)), True)
        Next
        For Each modulo As String In Directory.GetFiles(Path.Combine(bin, "Objetos"))
            File.Copy(modulo, Path.Combine("/Belvebex/Objetos", Path.GetFileName(modulo)), True)
        Next
        ' REPORTS60_TMP points at the working folder, where each report's .txt file appears.
        Environment.SetEnvironmentVariable("REPORTS60_TMP", pasta)
        Dim antes As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = pasta
        ' Waits up to 60 seconds for the report's text file, then 200 ms more before reading it,
        ' since the file can appear before it is complete.
        Dim relatorio = Function(nome As String) As String()
                            Dim arquivo As String = Path.Combine(pasta, nome & ".txt")
                            Dim limite As Date = Date.Now.AddSeconds(60)
                            Do Until File.Exists(arquivo) OrElse Date.Now > limite
                                Threading.Thread.Sleep(200)
                            Loop
                            Threading.Thread.Sleep(200)
                            Return File.ReadAllLines(arquivo)
                        End Function
        Dim f As Form = Abre("Tabelas do Produto")
        Try
            Aperta(f, "BtImprimirColecao")
            ' Both reports are started before either is read; each is waited for separately by its
            ' file.
            Aperta(f, "BtImprimirGrupoSubGrupo")
            Assert.Equal({"Coleções e suas linhas", f.Text, "", "Coleção" & vbTab & "Nome da coleção" & vbTab & "Linha" & vbTab & "Descrição da linha",
                          "4" & vbTab & "INVERNO" & vbTab & "L1" & vbTab & "LISA"}, relatorio("rel0182"))
            ' rel0121 lists only company 1's group: its four heading lines are skipped, leaving
            ' one row with the barcode and the sub-group.
            Assert.Equal("20" & vbTab & "FIXADORES" & vbTab & "7890010000014" & vbTab & "A" & vbTab & "PARAFUSOS", relatorio("rel0121").Skip(4).Single())
        Finally
            f.Close()
            ' The working folder is restored before the runtimes are ended, whatever the result.
            Environment.CurrentDirectory = antes
            ' pkill ends the runtime processes still showing reports.
            Process.Start("pkill", "-f rwrun60").WaitForExit()
        End Try
    End Sub

    <Fact>
    Public Sub Tabelas_do_produto_gravam_tipos_colecoes_numeradas_grupos_com_ean_e_subgrupos_imprimem_recarregam_e_gravam_ao_fechar()
        ' The stock type LOJA and the collection INVERNO are seeded; the barcode sequence
        ' restarts, so the generated barcodes are always the same.
        Erp("delete from enge_produto_tipo_estoque; delete from enge_produto_tipo; delete from enge_linha; delete from enge_colecao; delete from admm_sub_grupo; delete from admm_grupo; " &
            "delete from esto_tipo; insert into esto_tipo values (1, 'LOJA'); insert into enge_colecao values (4, 'INVERNO'); alter sequence pkgbelvebex.codigo_barras_seq restart")
        Dim f As Form = Abre("Tabelas do Produto")
        Try
            NovaNaGrade(Dialogos.Campo(Of DataGridView)(f, "c1TDBGridEngeProdutoTipo"), "codigo", "P", "descricao", "PRODUTO")
            ' The stock type typed by name, LOJA, is stored as its code 1.
            NovaNaGrade(Dialogos.Campo(Of DataGridView)(f, "c1TDBGridEngeProdutoTipoEstoque"), "estoque", "LOJA")
            Dim colecoes As DataGridView = Dialogos.Campo(Of DataGridView)(f, "c1TDBGridEngeColecao")
            MostraGuia(colecoes)
            NovaNaGrade(colecoes, "nome", "VERAO")

            ' Two groups coded before one save get different codes; the button cell answers a click.
            Dim grupos As DataGridView = Dialogos.Campo(Of DataGridView)(f, "c1TDBGridAdmmGrupoProduto")
            MostraGuia(grupos)
            For Each grupo As String() In {New String() {"20", "FIXADORES"}, New String() {"21", "PORCAS"}}
                NovaNaGrade(grupos, "codigo", grupo(0), "nome", grupo(1))
                ' Clicking the button cell of the new row generates its barcode. The second group
                ' gets a different one although neither group is saved yet.
                Dialogos.Chama(grupos, "OnCellClick", New DataGridViewCellEventArgs(IndiceDa(grupos, "gerar_codigo"), grupos.CurrentCell.RowIndex))
            Next
            Assert.Equal({"7890010000014", "7890010000021"}, Mostra(grupos, "codigo_barra"))
            ' A second click on row 1 is refused, since that group already has a barcode.
            Dialogos.Chama(grupos, "OnCellClick", New DataGridViewCellEventArgs(IndiceDa(grupos, "gerar_codigo"), 1))
            Assert.Equal({"Este grupo já possui código de barras gerado"}, Dialogos.Mensagens)

            ' A sub-group code of more than 3 characters is refused as it is typed; the new row takes its group, company and Ativo.
            grupos.CurrentCell = grupos.Rows(0).Cells(IndiceDa(grupos, "nome"))
            Dim subgrupos As DataGridView = Dialogos.Campo(Of DataGridView)(f, "c1TDBGridAdmmSubGrupoProduto")
            ' The message appears as the code is typed; Digita below then puts A in the same row.
            NovaNaGrade(subgrupos, "sub_grupo", "ABCD")
            Assert.Equal("O limite máximo para o código do sub-grupo é de 3 caracteres", Dialogos.Mensagens.Last())
            Digita(subgrupos, "sub_grupo", "A")
            Digita(subgrupos, "nome", "PARAFUSOS")
            Dialogos.Respostas.Enqueue("Yes")
            Aperta(f, "BtGravarGrupo")
            Assert.Equal("Cadastro salvo com sucesso", Dialogos.Mensagens.Last())
            Aperta(f, "BtImprimirTipoProduto")
            Assert.Contains("[" & f.Text & "]", Dialogos.Mensagens)
            ' The preview of the product types has four lines of text on its first page.
            Assert.Equal(4, LinhasNaPrevia())
            ' The groups are saved with company 1 and Ativo S, and the sub-group A under group 20
            ' with company 1 and Ativo S.
            Assert.Equal("PRODUTO 1|4 INVERNO,5 VERAO|20 7890010000014 1 S,21 7890010000021 1 S|1 20 A PARAFUSOS S", ErpValor("select (select t.descricao||' '||e.estoque from enge_produto_tipo t, enge_produto_tipo_estoque e where e.tipo = t.codigo)||'|'||" &
                "(select string_agg(codigo||' '||nome, ',' order by codigo) from enge_colecao)||'|'||(select string_agg(codigo||' '||codigo_barra||' '||empresa||' '||ativo, ',' order by codigo) from admm_grupo)||'|'||" &
                "(select empresa||' '||grupo||' '||sub_grupo||' '||nome||' '||ativo from admm_sub_grupo) from dual"))

            ' After a refresh the grid follows its rows: moving on and adding a row keep the screen working.
            Erp("update enge_colecao set nome = 'OUTONO' where codigo = 4")
            MostraGuia(colecoes)
            Aperta(f, "BtRefreshColecao")
            ' proximo followed by a new row: the grid must stay bound to its rows after the
            ' refresh.
            Navega(f, "NavEnge_colecao", "proximo")
            NovaNaGrade(colecoes, "nome", "PRIMAVERA")
            Assert.Equal({"OUTONO", "VERAO", "PRIMAVERA"}, Mostra(colecoes, "nome"))
            ' A collection deleted in the same save leaves the new one its real code.
            Navega(f, "NavEnge_colecao", "primeiro")
            Navega(f, "NavEnge_colecao", "apaga")
            Dialogos.Mensagens.Clear()
            Dialogos.Respostas.Enqueue("Yes")
            f.Close()
            Assert.Equal({"Deseja gravar antes de sair? ", "Cadastro salvo com sucesso"}, Dialogos.Mensagens)
            Assert.Equal("5 VERAO,6 PRIMAVERA", ErpValor("select string_agg(codigo||' '||nome, ',' order by codigo) from enge_colecao"))
        Finally
            f.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The network of March 2025: ANA, sponsored by BRUNO, sells 150 and BRUNO 600, so ANA's plan is BRONZE
    ''' (10% on level 1) and BRUNO's OURO (15% on level 1, 5% on level 2). ANA's title M1 of 200 and BRUNO's
    ''' M2 of 100 are received in March; their customer's manager is GERENTE, at 3%. May has one order
    ''' without a representative, April none.
    ''' </summary>
    Private Shared Function AbreMultinivel() As Form
        Erp("delete from cpag_titulo_pagto; delete from cpag_titulo; delete from coml_multi_plano_comissao; delete from coml_multi_plano_competencia; " &
            "delete from coml_multi_plano_nivel; delete from coml_multi_plano; delete from crec_titulo; delete from coml_pedido_itens where pedido in (900, 901); " &
            "delete from coml_pedido where pedido in (900, 901, 902); delete from coml_cliente where codigo = 40; delete from coml_repres where codigo in (50, 51, 52); " &
            "delete from sist_correntista where codigo in (40, 50, 51, 52); " &
            "insert into sist_correntista (codigo, nome) values (40, 'CLIENTE M'), (50, 'ANA'), (51, 'BRUNO'), (52, 'GERENTE'); " &
            "insert into coml_repres (codigo, patrocinador, comissao) values (51, null, null), (52, null, 3), (50, 51, null); " &
            "insert into coml_cliente (codigo, vendedor_externo) values (40, 52); " &
            "insert into coml_multi_plano values (1, 1, 1, 'BRONZE', 100), (1, 1, 2, 'OURO', 500); " &
            "insert into coml_multi_plano_nivel values (1, 1, 1, 1, 10), (1, 1, 2, 1, 15), (1, 1, 2, 2, 5); " &
            "insert into coml_pedido (empresa, filial, pedido, cliente, repres, data_sistema) values (1, 1, 900, 40, 50, to_date('10/03/2025', 'dd/mm/yyyy')), " &
            "(1, 1, 901, 40, 51, to_date('12/03/2025', 'dd/mm/yyyy')), (1, 1, 902, 40, null, to_date('05/05/2025', 'dd/mm/yyyy')); " &
            "insert into coml_pedido_itens (empresa, filial, pedido, produto, valor_item) values (1, 1, 900, 'P1', 150), (1, 1, 901, 'P1', 600); " &
            "insert into crec_titulo (empresa, filial, titulo, emissao, cliente, repres, pedido, valor_titulo, saldo, data_pagto) values " &
            "(1, 1, 'M1', to_date('10/03/2025', 'dd/mm/yyyy'), 40, 50, 900, 200, 0, to_date('20/03/2025', 'dd/mm/yyyy')), " &
            "(1, 1, 'M2', to_date('12/03/2025', 'dd/mm/yyyy'), 40, 51, 901, 100, 0, to_date('22/03/2025', 'dd/mm/yyyy'))")
        Dim f As Form = Abre("Cálculo Planos e Comissões - Multinivel")
        ' Any day of March selects the March competence in the three pickers.
        For Each data As String In {"pdCompPlano", "pdCompComissao", "pdRelComissao"}
            Dialogos.Campo(Of DateTimePicker)(f, data).Value = New Date(2025, 3, 15)
        Next
        ' The due date given to the payable titles generated from the commissions.
        Dialogos.Campo(Of DateTimePicker)(f, "pdVencimento").Value = New Date(2025, 4, 10)
        Return f
    End Function

    ''' <summary>
    ''' Clicks each button in turn; each handler finishes before the next click.
    ''' </summary>
    Private Shared Sub Clica(ByVal f As Form, ParamArray botoes() As String)
        For Each botao As String In botoes
            Dialogos.Campo(Of Button)(f, botao).PerformClick()
        Next
    End Sub

    ''' <summary>The grid's rows as "col|col|...", sorted.</summary>
    Private Shared Function Grade(ByVal f As Form, ParamArray colunas() As Integer) As String()
        Dim fg As C1.Win.C1FlexGrid.C1FlexGrid = Dialogos.Campo(Of C1.Win.C1FlexGrid.C1FlexGrid)(f, "fg")
        ' Rows from 1 skip the header. Sorting the lines as strings makes the comparison
        ' independent of the grid's order.
        Return Enumerable.Range(1, fg.Rows.Count - 1).Select(Function(r) String.Join("|", colunas.Select(Function(c) Convert.ToString(fg(r, c))))).OrderBy(Function(l) l).ToArray()
    End Function

    <Fact>
    Public Sub Multinivel_calcula_lista_e_reabre_os_planos_da_competencia()
        Dim f As Form = AbreMultinivel()
        Try
            ' The second March calculation is refused. April has no sales at all, and May's only
            ' order has no representative, which gives the two different errors.
            Clica(f, "btCalculaPlanos", "btCalculaPlanos")
            Dialogos.Campo(Of DateTimePicker)(f, "pdCompPlano").Value = New Date(2025, 4, 1)
            Clica(f, "btCalculaPlanos")
            Dialogos.Campo(Of DateTimePicker)(f, "pdCompPlano").Value = New Date(2025, 5, 1)
            Clica(f, "btCalculaPlanos")
            Assert.Equal({"Cálculo dos planos efetuado com sucesso!", "Competência já calculada, deve ser reaberta antes do recálculo!",
                          "Erro ao buscar vendas do periodo!", "Erro ao buscar vendas por consultor do periodo!"}, Dialogos.Mensagens)
            Dialogos.Campo(Of DateTimePicker)(f, "pdCompPlano").Value = New Date(2025, 3, 1)
            Clica(f, "btConsultaPlanos")
            ' ANA, with 150, is on plan 1, BRONZE, and BRUNO, with 600, on plan 2, OURO; both rows
            ' end in N.
            Assert.Equal({"50|ANA|03/2025|1|BRONZE|N", "51|BRUNO|03/2025|2|OURO|N"}, Grade(f, 1, 2, 3, 4, 5, 6))

            Dialogos.Mensagens.Clear()
            Clica(f, "bt_reabrir")
            Assert.Equal({"Confirma a reabertura da competência 03/2025 ? ", "Competência: 03/2025 reaberta com sucesso!"}, Dialogos.Mensagens)
            ' After reopening, the listing is empty and the competence rows are removed.
            Assert.Empty(Grade(f, 1))
            Assert.Equal("0", ErpValor("select count(*) from coml_multi_plano_competencia"))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Multinivel_calcula_comissoes_por_nivel_e_gera_titulos_das_marcadas()
        Dim f As Form = AbreMultinivel()
        Try
            ' M1 of 200 gives ANA 10% = 20 at level 1 and her sponsor BRUNO 5% = 10 at level 2; M2
            ' of 100 gives BRUNO 15% = 15 at level 1. A second calculation is refused until the
            ' first is reversed.
            Clica(f, "btCalculaPlanos", "btCalculoComissao", "btCalculoComissao", "btConsultaComissoes")
            Assert.Equal({"Cálculo dos planos efetuado com sucesso!", "Cálculo das comissões efetuado com sucesso!", "Deve ser estornado o cálculo antes de ser recalculado!"}, Dialogos.Mensagens)
            Assert.Equal({"M1|50|ANA|1|BRONZE|200,00|10|20,00|O|CLIENTE M", "M1|51|BRUNO|2|OURO|200,00|5|10,00|O|CLIENTE M", "M2|51|BRUNO|1|OURO|100,00|15|15,00|O|CLIENTE M"},
                         Grade(f, 1, 5, 6, 9, 10, 12, 13, 14, 16, 19))

            ' M2 is marked; M1 of ANA is marked and unmarked.
            Dim fg As C1.Win.C1FlexGrid.C1FlexGrid = Dialogos.Campo(Of C1.Win.C1FlexGrid.C1FlexGrid)(f, "fg")
            For Each titulo As String In {"M2", "M1", "M1"}
                ' The row is M1's or M2's level-1 row; with column 15 current, the grid's click
                ' toggles the mark between O and X.
                fg.Row = Enumerable.Range(1, fg.Rows.Count - 1).First(Function(r) fg(r, 1).ToString() = titulo AndAlso fg(r, 9).ToString() = "1")
                fg.Col = 15
                Dialogos.Chama(fg, "OnClick", EventArgs.Empty)
            Next
            Assert.Equal({"M1|O", "M1|O", "M2|X"}, Grade(f, 1, 16))

            Dialogos.Mensagens.Clear()
            Clica(f, "btComissaoSel")
            Assert.Equal({"Gerar titulo das comissões selecionadas?", "Titulos gerados com sucesso!"}, Dialogos.Mensagens)
            ' Only the marked M2 gives a payable title: number 1, to BRUNO (51), for 15, due on
            ' 10/04/2025.
            Assert.Equal("1|51|15|10/04/2025", ErpValor("select titulo||'|'||fornecedor||'|'||valor_titulo||'|'||to_char(vencto, 'dd/mm/yyyy') from cpag_titulo"))
            Clica(f, "btConsultaComissoes")
            ' M2 now has status G and title 1; the M1 rows are unchanged and have no title.
            Assert.Equal({"M1|50|O|", "M1|51|O|", "M2|51|G|1"}, Grade(f, 1, 5, 16, 17))

            ' Reopening while the listing shows only ANA still warns of BRUNO's title.
            Dialogos.Campo(Of C1.Win.C1List.C1Combo)(f, "cbRepres").SelectedValue = 50
            Dialogos.Mensagens.Clear()
            ' No declines the reopening after the warning.
            Dialogos.Respostas.Enqueue("No")
            Clica(f, "btReabrirComissoes")
            Assert.StartsWith("Existem titulos gerados para a competencia 03/2025.", Dialogos.Mensagens.Single())
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Multinivel_gera_titulos_de_todas_e_so_reabre_comissoes_sem_pagamentos()
        Dim f As Form = AbreMultinivel()
        Try
            Clica(f, "btCalculaPlanos", "btCalculoComissao", "btConsultaComissoes", "btComissaoTodas")
            ' All commissions generate titles: ANA gets 20 and BRUNO 10 + 15 = 25.
            Assert.Equal("50 20|51 25", ErpValor("select string_agg(fornecedor||' '||valor_titulo, '|' order by fornecedor) from cpag_titulo"))
            Dialogos.Mensagens.Clear()
            Clica(f, "bt_reabrir")
            Assert.StartsWith("Existem titulos gerados para a competencia 03/2025.", Dialogos.Mensagens.Single())

            ' A payment on ANA's title blocks the reopening. The warning comes first and the error
            ' is the third message, while the counts stay at 2 titles and 3 commissions.
            Erp("insert into cpag_titulo_pagto select empresa, filial, titulo, current_date, 5 from cpag_titulo where fornecedor = 50")
            Dialogos.Mensagens.Clear()
            Clica(f, "btReabrirComissoes")
            Assert.StartsWith("Existem titulos gerados para a competencia 03/2025.", Dialogos.Mensagens(0))
            Assert.StartsWith("Erro: devem existir titulos das comissões com pagamentos realizados", Dialogos.Mensagens(2))
            Assert.Equal("2|3", ErpValor("select (select count(*) from cpag_titulo)||'|'||(select count(*) from coml_multi_plano_comissao) from dual"))

            ' Without payments, the reopening deletes the titles and commissions and sets
            ' titulo_gerado back to N.
            Erp("delete from cpag_titulo_pagto")
            Dialogos.Mensagens.Clear()
            Clica(f, "btReabrirComissoes")
            Assert.Equal("Competência: 03/2025 reaberta com sucesso!", Dialogos.Mensagens.Last())
            Assert.Equal("0|0|N", ErpValor("select (select count(*) from cpag_titulo)||'|'||(select count(*) from coml_multi_plano_comissao)||'|'||" &
                                           "(select string_agg(distinct titulo_gerado, '') from coml_multi_plano_competencia) from dual"))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Multinivel_lista_as_comissoes_do_gerente_com_a_sua_taxa_e_totais()
        Dim f As Form = AbreMultinivel()
        Try
            Clica(f, "btCalculaPlanos", "btCalculoComissao")
            Dialogos.Mensagens.Clear()
            Clica(f, "btConsultaComGerentes")
            ' Without a manager chosen, the listing only shows this message.
            Assert.Equal({"Selecione um Gerente para emissão deste relatório!"}, Dialogos.Mensagens)
            Dialogos.Campo(Of C1.Win.C1List.C1Combo)(f, "cbGerente").SelectedValue = 52
            Clica(f, "btConsultaComGerentes")
            ' GERENTE, at 3%, manages CLIENTE M: 6,00 on M1's 200 and 3,00 on M2's 100. In the
            ' totals row, 8,25 is 3% of 275,00.
            Assert.Equal({"M1|51|2|200,00|200,00|3|6,00|40", "M2|51|1|100,00|100,00|3|3,00|40", "TOTAIS|||300,00|275,00||8,25|"},
                         Grade(f, 1, 5, 9, 11, 12, 13, 14, 15))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Multinivel_imprime_e_exporta_a_grade()
        Dim f As Form = AbreMultinivel()
        Try
            ' The commissions print with their text whole.
            Erp("update sist_correntista set nome = 'COMERCIO DE MATERIAIS ELETRICOS MARINGA LTDA' where codigo = 40")
            Clica(f, "btCalculaPlanos", "btCalculoComissao", "btConsultaComissoes")
            Dim pagina As String = ImprimeEmPdf(Sub() Clica(f, "btImprimir"))
            Assert.Equal("[rel2183]", Dialogos.Mensagens.Last())
            Assert.Matches("M2 .* BRUNO .* OURO .* 15,00 .* COMERCIO DE MATERIAIS ELETRICOS MARINGA LTDA", pagina)

            Clica(f, "btConsultaPlanos")
            ' Exported after listing the plans: a header and the two plans give three sheet rows,
            ' and column 4's caption is "Nome Plano".
            Dim folha = Exporta(f, "BtExportarExcel_1", "rel2183.xls")
            Assert.Equal("Relatório exportado com sucesso", Dialogos.Mensagens.Last())
            Assert.Equal(3, folha.LastRowNum + 1)
            Assert.Equal("Nome Plano", folha.GetRow(0).GetCell(4).ToString())
        Finally
            f.Close()
        End Try
    End Sub
End Class
