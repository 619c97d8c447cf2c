' Load handler for a report filter form. It copies the session, company and branch from
' BelvebexConecta, then sets the default period and the window title. Each filter combo is filled
' from its own SQL query, with a -1 row appended for "all", and that row is selected by default.
' It then reads the interest field from a stored parameter and calls MontaPlanilhaVencto last,
' once every filter holds its default.
Imports ClasseBelvebex.ClasseBelvebex
Partial Public Class FormRelContasReceber
    Inherits System.Windows.Forms.Form

    Private Sub FormRelContasReceber_Load(sender As Object, e As EventArgs)
        ' Session, company and branch are set before any query below, since the queries are built
        ' from _empresa and _filial and run through Classe or Belvebex.
        Classe.Sessao = BelvebexConecta.Sessao
        _empresa = BelvebexConecta.CodigoEmpresa
        _filial = BelvebexConecta.CodigoFilial

        ' Start of the period is the first of January of the current year, written as
        ' day/month/year text.
        Dim Data_ini As String = "01/01/" + System.DateTime.Now.Year.ToString
        data_inicial.Text = Data_ini

        Dim Data_fim As Date
        ' Yields the last day of the current month: on day 15, subtracting 14 days gives day 1,
        ' adding a month gives day 1 of the next month, and subtracting one day lands on this
        ' month's last day.
        Data_fim = DateTime.Now.AddDays(-(DateTime.Now.Day - 1)).AddMonths(1).AddDays(-1)
        data_final.Text = Data_fim.ToShortDateString

        Dim sql, Empresa As String

        ' Title suffix has the form fantasia(empresa/filial) for the logged-in company and branch.
        Empresa = Classe.DBRetornaValor("Select fantasia||'('||empresa||'/'||filial||')' from sist_empresa where empresa = " + _empresa.ToString + " and filial = " + _filial.ToString)
        tituloPrograma = Belvebex.DescricaoPrograma
        Me.Text = tituloPrograma + " - " + Empresa

        'preenchendo as filiais
        sql = "select b.filial codigo_empresa, b.fantasia||' ('||b.empresa||'/'||b.filial||' )' nome_empresa from sist_empresa_usuario a, sist_empresa b where(a.empresa = b.empresa) and a.filial = b.filial and a.usuario = " & BelvebexConecta.CodigoUsuario & " and b.empresa = " & _empresa &
              " union all " &
              "select -1 codigo_empresa, 'Todas as filiais' nome_empresa from dual " &
              " order by 2"
        ' Only branches this user is linked to within the current company are listed; "order by 2"
        ' sorts by display name, so the -1 "all" row is sorted among the real entries.
        Belvebex.PreencherCbo(cbFilial, "codigo_empresa", "nome_empresa", sql)
        ' Selecting -1 makes "all branches" the default, the same pattern used for every combo
        ' below.
        cbFilial.SelectedValue = -1

        'preenchendo os representantes
        sql = "select b.codigo, " &
              " decode(b.nome_fantasia,null,b.nome, b.nome_fantasia)||' ('||b.codigo||')' nome from v_coml_repres b " &
              " where b.baixa is null " &
              " union all " &
              " select -1 codigo, 'Todos os representantes' nome from dual " &
              " order by 2"
        ' Representatives with a non-null baixa are excluded.
        Belvebex.PreencherCbo(cbRepres, "codigo", "nome", sql)
        cbRepres.SelectedValue = -1

        ' preenchendo as cidades
        sql = "select a.codigo, " &
              " f_sist_retorna_cidade(codigo) nome from sist_cidade a " &
              " union all " &
              " select -1 codigo, 'Todas as cidades' nome from dual " &
              " order by 2"
        Belvebex.PreencherCbo(cbCidade, "codigo", "nome", sql)
        cbCidade.SelectedValue = -1

        'preenchendo as moedas
        sql = "select b.codigo, " &
              " b.sigla||' '||b.descricao nome from sist_moeda b " &
              " union all " &
              " select -1 codigo, 'Todas as moedas' nome from dual " &
              " order by 2"
        Belvebex.PreencherCbo(cbMoeda, "codigo", "nome", sql)
        cbMoeda.SelectedValue = -1

        'preenchendo os clientes  
        sql = " select codigo, decode(nome_fantasia,null,nome,nome_fantasia)||' ('||codigo||')' nome " &
              " from v_coml_cliente " &
              " where baixa is null " &
              " union all " &
              " select -1 codigo, 'Todos os clientes' nome from dual " &
              " order by 2"
        ' As with representatives, clients with a non-null baixa are excluded.
        Belvebex.PreencherCbo(cbCliente, "codigo", "nome", sql)
        cbCliente.SelectedValue = -1

        'preenchendo as empresas
        sql = "select codigo, descricao " &
                          " from sist_grupo_empresa " &
                          " where empresa = " & _empresa &
                          " and filial = " & _filial &
                          " union all " &
                          " select -1, 'Todos' descricao from dual " &
                          " order by 2 "
        Belvebex.PreencherCbo(cbGrupoEmpresas, "codigo", "descricao", sql)
        cbGrupoEmpresas.SelectedValue = -1

       'preenchendo a cobrança
        sql = "select codigo, nome from crec_cobranca " &
            " union all " &
            "select -1 codigo, 'Todas as cobranças' nome from dual " &
            " order by 2"
        Belvebex.PreencherCbo(cbCobranca, "codigo", "nome", sql)
        cbCobranca.SelectedValue = -1

       'preenchendo a conta bancária
        sql = "select codigo, nome from cont_conta_banco " &
              " where data_inativo is null " &
              " and empresa = " & _empresa & " and filial = " & _filial &
              " union all " &
              " select -1 codigo, 'Todas as contas' nome from dual " &
              " order by 2"
        ' Only bank accounts without data_inativo for the current company and branch are offered.
        Belvebex.PreencherCbo(cbContaBanco, "codigo", "nome", sql)
        cbContaBanco.SelectedValue = -1

       'preenchendo a Conta de receita
        sql = "select codigo, titulo from cust_plano_contas " &
            " where empresa = " & _empresa &
            " union all " &
            " select -1 codigo, 'Todas as contas' titulo from dual " &
            " order by 2"
        ' Revenue accounts are filtered by company only, not by branch.
        Belvebex.PreencherCbo(cbContaReceita, "codigo", "titulo", sql)
        cbContaReceita.SelectedValue = -1

        ' Interest field default comes from f_sist_valor_parametrodef for this company and branch,
        ' queried with 362 and 'N'.
        TxtJuros.Text = Classe.DBRetornaValor("select f_sist_valor_parametrodef(" & _empresa & ", " & _filial & ", 362, 'N') from dual")

        ' Called after all combos and dates have their defaults.
        MontaPlanilhaVencto()

    End Sub
End Class
