Imports C1.Win.C1FlexGrid
Imports ClasseBelvebex
Imports SControle
Imports ComboBelvebex
Imports System.Data.OracleClient
Imports C1.Win.C1TrueDBGrid
Imports System.Windows.Forms.DataVisualization.Charting
Imports SEngenharia
Imports SFinanceiro

Partial Public Class FormRelContasReceber
    Inherits System.Windows.Forms.Form

#Region " Montagem do DataTable "

    ''' <summary>
    ''' Builds the detail and chart queries for whichever report tab is selected, fills that tab's
    ''' DataSet and returns its detail table. The chart table is left in the tab's own field. Both
    ''' queries get the same fixed WHERE clause and the same filter text, so the chart totals cover
    ''' exactly the titles listed in the grid.
    ''' </summary>
    Private Function GetDataSource() As DataTable

        ' One connection object serves both commands. It is opened and closed only around the
        ' command setup further down, and the adapters' Fill calls use it afterwards.
        Dim oConn As OracleConnection
        oConn = ConexaoBanco()
        Dim cmd As OracleCommand
        Dim cmdGrafico As OracleCommand
        Dim sSql As String
        Dim sSqlGrafico As String

        ' Starts at 0 so the rate stays zero if the conversion below fails.
        Dim TxtJurosmes As Double = 0

        Try
            ' The field holds a monthly percentage, turned here into a daily fraction over a
            ' 30-day month. For example, "3" gives 3 / 100 / 30 = 0.001 per day. CDbl uses the
            ' current culture, so under a comma-decimal culture "1,5" reads as 1.5.
            TxtJurosmes = CDbl(TxtJuros.Text) / 100 / 30
        Catch
            ' Empty or non-numeric text throws in CDbl and lands here. The rate then becomes 0,
            ' and every overdue title keeps its open balance as its corrected value.
            TxtJurosmes = 0
        End Try

        ' Filled from the daily rate further down. A rate of 0, for example after a failed parse,
        ' is pasted as "0", and the interest term of every valor_corrigido then adds nothing.
        Dim TxtJurosmesFormatado As String = ""

        ' The rate is pasted into the SQL as a literal, and Oracle needs a dot as the decimal
        ' mark. A comma-decimal culture prints 0.001 as "0,001", which would break the expression
        ' into two items, so this turns it into "0.001".
        TxtJurosmesFormatado = TxtJurosmes.ToString.Replace(",", ".")

        ' Collects the optional filters. Each piece starts with " and " because it is appended
        ' after the fixed WHERE conditions of every query. A combo value of -1 means "all" and
        ' adds nothing.
        Dim cCamposLayout As String = ""

        ' The combos are filled through Belvebex.PreencherCbo, whose Consulta turns whole-number
        ' Decimal columns into Int32. That conversion is why the -1 "all" row compares equal here
        ' and can be selected by value elsewhere.
        If CInt(cbFilial.SelectedValue) <> -1 Then
            ' The code is pasted without quotes, so Oracle compares it as a number against
            ' a.filial.
            cCamposLayout = cCamposLayout & " and a.filial = " & cbFilial.SelectedValue.ToString
        End If

        If CInt(cbRepres.SelectedValue) <> -1 Then
            ' c is outer-joined on a.repres, but this filter tests a.repres itself. Once a
            ' representative is chosen, titles with no representative drop out.
            cCamposLayout = cCamposLayout & " and a.repres = " & cbRepres.SelectedValue.ToString
        End If

        ' Some combos are compared as strings and others as integers. In either case -1 is the
        ' value that skips the filter.
        If CStr(cbCliente.SelectedValue) <> "-1" Then
            ' tbCliente_TextChanged refills this combo on each keystroke and sets it back to -1,
            ' so typing in the search box clears this filter until a client is picked again.
            cCamposLayout = cCamposLayout & " and a.cliente = " & cbCliente.SelectedValue.ToString
        End If

        If CStr(cbCobranca.SelectedValue) <> "-1" Then
            ' e is outer-joined, but the filter is on a.cobranca. Once a collection type is
            ' chosen, the " ()" group of titles without one cannot appear.
            cCamposLayout = cCamposLayout & " and a.cobranca = " & cbCobranca.SelectedValue.ToString
        End If

        ' Alias b is the client view and is joined in every query, so the city filter works on
        ' every tab, not only the city tab.
        If CStr(cbCidade.SelectedValue) <> "-1" Then
            ' Filters on the client's city code from view b, not on sist_cidade, so it works even
            ' for tabs that do not join g.
            cCamposLayout = cCamposLayout & " and b.cidade = " & cbCidade.SelectedValue.ToString
        End If

        ' The company and the branch are checked in two separate subqueries over the group's
        ' items. A title passes when its company appears in any item of the group and its branch
        ' appears in any item, not necessarily the same item. The outer WHERE still keeps
        ' a.empresa equal to the current company.
        If CStr(cbGrupoEmpresas.SelectedValue) <> "-1" Then
            ' Both subqueries are keyed on the current _empresa and _filial through empresa1 and
            ' filial1. Only group items defined for this company and branch contribute values.
            cCamposLayout = cCamposLayout & " and a.empresa in ( select x.empresa " & _
                                                                " from sist_grupo_empresa_item x " & _
                                                                " where x.grupo_empresa = " & cbGrupoEmpresas.SelectedValue.ToString & _
                                                                " and x.empresa1 = " & _empresa & _
                                                                " and x.filial1 = " & _filial & ")"

            ' Same group and key as the company subquery above, so the two lists come from the
            ' same set of group items.
            cCamposLayout = cCamposLayout & " and a.filial in ( select y.filial " & _
                                                              " from sist_grupo_empresa_item y " & _
                                                              " where y.grupo_empresa = " & cbGrupoEmpresas.SelectedValue.ToString & _
                                                              " and y.empresa1 = " & _empresa & _
                                                              " and y.filial1 = " & _filial & ")"

        End If

        ' Alias w (the title/cost-account split) is joined only in the revenue-account queries.
        ' Adding this condition under any other tab would reference an unknown alias, so it stays
        ' behind the tab check. The condition has no (+), so once an account is chosen, titles
        ' with no split row drop out.
        If GuiaContaReceita.IsSelected Then
            If CStr(cbContaReceita.SelectedValue) <> "-1" Then
                ' Only reached under the revenue-account tab, so the condition text never reaches
                ' queries that lack alias w.
                cCamposLayout = cCamposLayout & " and w.conta_custo = " & cbContaReceita.SelectedValue.ToString
            End If
        End If

        If CStr(cbContaBanco.SelectedValue) <> "-1" Then
            ' Titles with a null a.conta_banco fail this equality. With an account chosen, the
            ' "Não está em banco" group of the bank-account tab is always empty.
            cCamposLayout = cCamposLayout & " and a.conta_banco = " & cbContaBanco.SelectedValue.ToString
        End If

        If CStr(cbMoeda.SelectedValue) <> "-1" Then
            ' The same "-1" test also picks the unconverted branch of every tab below. Choosing a
            ' currency therefore both filters the titles and turns off conversion.
            cCamposLayout = cCamposLayout & " and a.moeda = " & cbMoeda.SelectedValue.ToString
        End If

        ' The radio button picks which date the period applies to, whatever the grouping tab.
        ' trunc drops the time part, so titles on the final date are included. The :data_inicial
        ' and :data_final placeholders are always present, which is why both parameters are always
        ' added later.
        If RBEmissao.Checked = True Then
            ' Uses a.emissao, so under the due-date tab the period can be set on issue dates while
            ' the rows are still grouped by due date.
            cCamposLayout = cCamposLayout & " and trunc(a.emissao) between :data_inicial and :data_final "

        Else
            ' Default when the issue-date option is not checked, so the period applies to due
            ' dates.
            cCamposLayout = cCamposLayout & " and trunc(a.vencto) between :data_inicial and :data_final "

        End If

        ' The :nota_fiscal and :serie placeholders are added only when their text boxes are
        ' non-empty. The parameters are added under the same tests on both commands. The two sides
        ' must stay in step, or Oracle reports a variable that is not bound.
        If TxtNotaFiscal.Text.Length > 0 Then
            ' Compared as text through a bind variable, so no quoting of the typed number is
            ' needed.
            cCamposLayout = cCamposLayout & " and a.nota_fiscal = :nota_fiscal"
        End If

        If TxtSerie.Text.Length > 0 Then
            ' Length counts spaces, so a box holding only blanks still adds the condition and
            ' binds the blanks as the series.
            cCamposLayout = cCamposLayout & " and a.serie = :serie"
        End If

        ' When no tab is selected, no branch below assigns these, and both commands are built from
        ' empty text.
        sSql = ""
        sSqlGrafico = ""

        ' Every tab follows the same pattern. If a currency is chosen, amounts stay in that
        ' currency, and summing them is consistent because the a.moeda filter leaves only that
        ' currency. With no currency (-1), every amount is multiplied by
        ' F_SIST_MOEDA_VALOR(a.moeda, sysdate) and the currency column gets a "->R$" suffix.
        If GuiaVencto.IsSelected Then

            ' Fill appends to a table of the same name that already exists in the DataSet.
            ' Clearing first keeps rows from an earlier run from piling up.
            dsVencto.Clear()
            ' After an earlier run this field points at the "vencto" table inside dsVencto, which
            ' dsVencto.Clear has just emptied. The call then only matters while the field still
            ' holds a table outside the DataSet.
            dtVencto.Clear()
            ' Same reasoning as for dtVencto: after a run, the chart field points into dsVencto.
            dtVenctoGrafico.Clear()

            ' The branch test matches the a.moeda filter test above, so a chosen currency always
            ' means unconverted amounts of that single currency.
            If CStr(cbMoeda.SelectedValue) <> "-1" Then

                ' valor_corrigido is simple interest on the open balance for each day past due,
                ' truncated (not rounded) to 2 decimals. For example, saldo 333.33 at 0.001 per
                ' day, 7 days late, gives 333.33 + 2.33331 = 335.66331, which becomes 335.66. When
                ' the due date is today or later, the balance is returned unchanged. vencido uses
                ' the same comparison, so 'V' rows are exactly the rows that got interest.
                sSql = "select '' vazio, to_char(a.vencto, 'YYYY/month') quebra_vencto, a.titulo, trunc(a.vencto) vencto, trunc(a.emissao) emissao, b.nome nome_cliente, " & _
                        "  f_sist_mascara_cpf_cnpj(b.cpf_cnpj) cpf_cnpj, " & _
                        " c.nome nome_repres, d.sigla moeda, a.saldo valor_aberto, " & _
                        " case " & _
                        " when trunc(sysdate) > trunc(vencto) then trunc(a.saldo + (a.saldo * (" & TxtJurosmesFormatado & ") * (trunc(sysdate) - trunc(a.vencto))),2) else a.saldo " & _
                        " end as valor_corrigido, " & _
                        " decode(a.conta_banco, null, null, f.nome||' ('||a.conta_banco||')') conta_banco, a.nosso_numero, " & _
                        " a.nota_fiscal, a.serie, a.pedido, e.nome||' ('||a.cobranca||')' desc_cobranca, a.filial, " & _
                        " case   " & _
                        "  when trunc(sysdate) > trunc(a.vencto) then 'V'   " & _
                        "  else 'N' " & _
                        "  end as vencido " & _
                        " from crec_titulo a, v_coml_cliente b, v_coml_repres c, sist_moeda d, crec_cobranca e, cont_conta_banco f " & _
                        " where a.empresa = " & _empresa & _
                        " and a.situacao in (0,1,2,3,4,5,6,7,8,9,11) " & _
                        " and a.data_cancto is null " & _
                        " and a.cliente = b.codigo " & _
                        " and a.repres = c.codigo(+) " & _
                        " and a.moeda = d.codigo " & _
                        " and a.cobranca = e.codigo(+) " & _
                        " and a.empresa = f.empresa(+) " & _
                        " and a.filial_conta = f.filial(+) " & _
                        " and a.conta_banco = f.codigo(+) " & _
                        cCamposLayout & _
                        " order by a.vencto, b.nome "

                ' The chart sums the plain open balance per due date, without interest. Its totals
                ' therefore match the valor_aberto column, not valor_corrigido.
                sSqlGrafico = "select trunc(a.vencto) vencto, sum(a.saldo) valor_aberto " & _
                        " from crec_titulo a, v_coml_cliente b, v_coml_repres c, sist_moeda d, crec_cobranca e, cont_conta_banco f " & _
                        " where a.empresa = " & _empresa & _
                        " and a.situacao in (0,1,2,3,4,5,6,7,8,9,11) " & _
                        " and a.data_cancto is null " & _
                        " and a.cliente = b.codigo " & _
                        " and a.repres = c.codigo(+) " & _
                        " and a.moeda = d.codigo " & _
                        " and a.cobranca = e.codigo(+) " & _
                        " and a.empresa = f.empresa(+) " & _
                        " and a.filial_conta = f.filial(+) " & _
                        " and a.conta_banco = f.codigo(+) " & _
                        cCamposLayout & _
                        " group by trunc(a.vencto) " & _
                        " order by 1 "
            Else

                ' With no currency chosen, interest is added first and the sum is then converted
                ' and truncated. For example, saldo 100 at 0.001 per day, 20 days late, with a
                ' factor of 5 gives (100 + 2) * 5 = 510.00. This is the only tab where currency
                ' code 1 gets no "->R$" suffix. The other tabs append the suffix to every row.
                sSql = "select '' vazio, to_char(a.vencto, 'YYYY/month') quebra_vencto, a.titulo, trunc(a.vencto) vencto, trunc(a.emissao) emissao, b.nome nome_cliente, " & _
                        "  f_sist_mascara_cpf_cnpj(b.cpf_cnpj) cpf_cnpj, " & _
                        " c.nome nome_repres, d.sigla||decode(a.moeda,1,null,'->R$') moeda, trunc(a.saldo * F_SIST_MOEDA_VALOR( a.moeda, sysdate),2) valor_aberto, " & _
                        " case " & _
                        " when trunc(sysdate) > trunc(vencto) then trunc((a.saldo + (a.saldo * (" & TxtJurosmesFormatado & ") * (trunc(sysdate) - trunc(a.vencto))))* F_SIST_MOEDA_VALOR( a.moeda, sysdate),2) else a.saldo * F_SIST_MOEDA_VALOR( a.moeda, sysdate) " & _
                        " end as valor_corrigido, " & _
                        " decode(a.conta_banco, null, null, f.nome||' ('||a.conta_banco||')') conta_banco, a.nosso_numero, " & _
                        " a.nota_fiscal, a.serie, a.pedido, e.nome||' ('||a.cobranca||')' desc_cobranca, a.filial, " & _
                        " case   " & _
                        "  when trunc(sysdate) > trunc(a.vencto) then 'V'   " & _
                        "  else 'N' " & _
                        "  end as vencido " & _
                        " from crec_titulo a, v_coml_cliente b, v_coml_repres c, sist_moeda d, crec_cobranca e, cont_conta_banco f " & _
                        " where a.empresa = " & _empresa & _
                        " and a.situacao in (0,1,2,3,4,5,6,7,8,9,11) " & _
                        " and a.data_cancto is null " & _
                        " and a.cliente = b.codigo " & _
                        " and a.repres = c.codigo(+) " & _
                        " and a.moeda = d.codigo " & _
                        " and a.cobranca = e.codigo(+) " & _
                        " and a.empresa = f.empresa(+) " & _
                        " and a.filial_conta = f.filial(+) " & _
                        " and a.conta_banco = f.codigo(+) " & _
                        cCamposLayout & _
                        " order by a.vencto, b.nome "

                ' The converted chart sum multiplies each balance by the same factor used for the
                ' grid rows. Interest is left out here as well.
                sSqlGrafico = "select trunc(a.vencto) vencto, sum(a.saldo * F_SIST_MOEDA_VALOR( a.moeda, sysdate)) valor_aberto " & _
                        " from crec_titulo a, v_coml_cliente b, v_coml_repres c, sist_moeda d, crec_cobranca e, cont_conta_banco f " & _
                        " where a.empresa = " & _empresa & _
                        " and a.situacao in (0,1,2,3,4,5,6,7,8,9,11) " & _
                        " and a.data_cancto is null " & _
                        " and a.cliente = b.codigo " & _
                        " and a.repres = c.codigo(+) " & _
                        " and a.moeda = d.codigo " & _
                        " and a.cobranca = e.codigo(+) " & _
                        " and a.empresa = f.empresa(+) " & _
                        " and a.filial_conta = f.filial(+) " & _
                        " and a.conta_banco = f.codigo(+) " & _
                        cCamposLayout & _
                        " group by trunc(a.vencto) " & _
                        " order by 1 "
            End If


        ElseIf GuiaEmissao.IsSelected Then

            ' The issue-date tab keeps its own DataSet, so refreshing it leaves the other tabs'
            ' loaded tables as they were.
            dsEmissao.Clear()
            dtEmissao.Clear()
            ' Emptied before the refill for the same reason as the due-date chart table.
            dtEmissaoGrafico.Clear()

            ' Same currency split as the due-date tab. The two branches differ only in the
            ' conversion factor and the currency label.
            If CStr(cbMoeda.SelectedValue) <> "-1" Then

                ' Same columns as the due-date tab, but the month break key and the row order come
                ' from the issue date.
                sSql = "select '' vazio, to_char(a.emissao, 'YYYY/month') quebra_emissao, a.titulo, trunc(a.vencto) vencto, trunc(a.emissao) emissao, b.nome nome_cliente, " & _
                        "  f_sist_mascara_cpf_cnpj(b.cpf_cnpj) cpf_cnpj, " & _
                        " c.nome nome_repres, d.sigla moeda, a.saldo valor_aberto, " & _
                        " case " & _
                        " when trunc(sysdate) > trunc(vencto) then trunc(a.saldo + (a.saldo * (" & TxtJurosmesFormatado & ") * (trunc(sysdate) - trunc(a.vencto))),2) else a.saldo " & _
                        " end as valor_corrigido, " & _
                        " decode(a.conta_banco, null, null, f.nome||' ('||a.conta_banco||')') conta_banco, a.nosso_numero, " & _
                        " a.nota_fiscal, a.serie, a.pedido, e.nome||' ('||a.cobranca||')' desc_cobranca, a.filial, " & _
                        " case   " & _
                        "  when trunc(sysdate) > trunc(a.vencto) then 'V'   " & _
                        "  else 'N' " & _
                        "  end as vencido " & _
                        " from crec_titulo a, v_coml_cliente b, v_coml_repres c, sist_moeda d, crec_cobranca e, cont_conta_banco f " & _
                        " where a.empresa = " & _empresa & _
                        " and a.situacao in (0,1,2,3,4,5,6,7,8,9,11) " & _
                        " and a.data_cancto is null " & _
                        " and a.cliente = b.codigo " & _
                        " and a.repres = c.codigo(+) " & _
                        " and a.moeda = d.codigo " & _
                        " and a.cobranca = e.codigo(+) " & _
                        " and a.empresa = f.empresa(+) " & _
                        " and a.filial_conta = f.filial(+) " & _
                        " and a.conta_banco = f.codigo(+) " & _
                        cCamposLayout & _
                        " order by a.emissao, b.nome "

                ' One bar per distinct issue day. trunc drops the time part, so titles issued at
                ' different hours of the same day share a bar.
                sSqlGrafico = "select trunc(a.emissao) emissao, sum(a.saldo) valor_aberto " & _
                        " from crec_titulo a, v_coml_cliente b, v_coml_repres c, sist_moeda d, crec_cobranca e, cont_conta_banco f " & _
                        " where a.empresa = " & _empresa & _
                        " and a.situacao in (0,1,2,3,4,5,6,7,8,9,11) " & _
                        " and a.data_cancto is null " & _
                        " and a.cliente = b.codigo " & _
                        " and a.repres = c.codigo(+) " & _
                        " and a.moeda = d.codigo " & _
                        " and a.cobranca = e.codigo(+) " & _
                        " and a.empresa = f.empresa(+) " & _
                        " and a.filial_conta = f.filial(+) " & _
                        " and a.conta_banco = f.codigo(+) " & _
                        cCamposLayout & _
                        " group by trunc(a.emissao) " & _
                        " order by 1 "
            Else

                ' In this branch every row gets the "->R$" suffix, including titles already in the
                ' currency with code 1.
                sSql = "select '' vazio, to_char(a.emissao, 'YYYY/month') quebra_emissao, a.titulo, trunc(a.vencto) vencto, trunc(a.emissao) emissao, b.nome nome_cliente, " & _
                        "  f_sist_mascara_cpf_cnpj(b.cpf_cnpj) cpf_cnpj, " & _
                        " c.nome nome_repres, d.sigla||'->R$' moeda, trunc(a.saldo * F_SIST_MOEDA_VALOR( a.moeda, sysdate),2) valor_aberto, " & _
                        " case " & _
                        " when trunc(sysdate) > trunc(vencto) then trunc((a.saldo + (a.saldo * (" & TxtJurosmesFormatado & ") * (trunc(sysdate) - trunc(a.vencto))))* F_SIST_MOEDA_VALOR( a.moeda, sysdate),2) else a.saldo * F_SIST_MOEDA_VALOR( a.moeda, sysdate) " & _
                        " end as valor_corrigido, " & _
                        " decode(a.conta_banco, null, null, f.nome||' ('||a.conta_banco||')') conta_banco, a.nosso_numero, " & _
                        " a.nota_fiscal, a.serie, a.pedido, e.nome||' ('||a.cobranca||')' desc_cobranca, a.filial, " & _
                        " case   " & _
                        "  when trunc(sysdate) > trunc(a.vencto) then 'V'   " & _
                        "  else 'N' " & _
                        "  end as vencido " & _
                        " from crec_titulo a, v_coml_cliente b, v_coml_repres c, sist_moeda d, crec_cobranca e, cont_conta_banco f " & _
                        " where a.empresa = " & _empresa & _
                        " and a.situacao in (0,1,2,3,4,5,6,7,8,9,11) " & _
                        " and a.data_cancto is null " & _
                        " and a.cliente = b.codigo " & _
                        " and a.repres = c.codigo(+) " & _
                        " and a.moeda = d.codigo " & _
                        " and a.cobranca = e.codigo(+) " & _
                        " and a.empresa = f.empresa(+) " & _
                        " and a.filial_conta = f.filial(+) " & _
                        " and a.conta_banco = f.codigo(+) " & _
                        cCamposLayout & _
                        " order by a.emissao, b.nome "

                ' The sum is not truncated per row, while each grid valor_aberto is. For example,
                ' two converted balances of 10.005 show as 10.00 each in the grid (20.00 in all),
                ' but the bar shows 20.01.
                sSqlGrafico = "select trunc(a.emissao) emissao, sum(a.saldo * F_SIST_MOEDA_VALOR( a.moeda, sysdate)) valor_aberto " & _
                        " from crec_titulo a, v_coml_cliente b, v_coml_repres c, sist_moeda d, crec_cobranca e, cont_conta_banco f " & _
                        " where a.empresa = " & _empresa & _
                        " and a.situacao in (0,1,2,3,4,5,6,7,8,9,11) " & _
                        " and a.data_cancto is null " & _
                        " and a.cliente = b.codigo " & _
                        " and a.repres = c.codigo(+) " & _
                        " and a.moeda = d.codigo " & _
                        " and a.cobranca = e.codigo(+) " & _
                        " and a.empresa = f.empresa(+) " & _
                        " and a.filial_conta = f.filial(+) " & _
                        " and a.conta_banco = f.codigo(+) " & _
                        cCamposLayout & _
                        " group by trunc(a.emissao) " & _
                        " order by 1 "
            End If


        ElseIf GuiaContaBanco.IsSelected Then

            ' Refreshes only the bank-account tab's DataSet and its two table fields.
            dsContaBanco.Clear()
            dtContaBanco.Clear()
            dtContaBancoGrafico.Clear()

            ' Unconverted branch: one currency, plain balances.
            If CStr(cbMoeda.SelectedValue) <> "-1" Then

                ' The group key here keeps titles with no bank account together under "Não está em
                ' banco". The grid value carries a "Conta: " prefix, while the chart label at the
                ' chart query does not, so the two texts for the same account differ by that
                ' prefix.
                sSql = "select '' vazio, 'Conta: '||decode(a.conta_banco, null, 'Não está em banco', f.nome||' ('||a.conta_banco||')') conta_banco, a.titulo, " & _
                        " trunc(a.vencto) vencto, trunc(a.emissao) emissao, b.nome nome_cliente, " & _
                        "  f_sist_mascara_cpf_cnpj(b.cpf_cnpj) cpf_cnpj, " & _
                        " c.nome nome_repres, d.sigla moeda, a.saldo valor_aberto, " & _
                        " case " & _
                        " when trunc(sysdate) > trunc(vencto) then trunc(a.saldo + (a.saldo * (" & TxtJurosmesFormatado & ") * (trunc(sysdate) - trunc(a.vencto))),2) else a.saldo " & _
                        " end as valor_corrigido, " & _
                        " a.nosso_numero, " & _
                        " a.nota_fiscal, a.serie, a.pedido, e.nome||' ('||a.cobranca||')' desc_cobranca, a.filial, " & _
                        " case   " & _
                        "  when trunc(sysdate) > trunc(a.vencto) then 'V'   " & _
                        "  else 'N' " & _
                        "  end as vencido " & _
                        " from crec_titulo a, v_coml_cliente b, v_coml_repres c, sist_moeda d, crec_cobranca e, cont_conta_banco f " & _
                        " where a.empresa = " & _empresa & _
                        " and a.situacao in (0,1,2,3,4,5,6,7,8,9,11) " & _
                        " and a.data_cancto is null " & _
                        " and a.cliente = b.codigo " & _
                        " and a.repres = c.codigo(+) " & _
                        " and a.moeda = d.codigo " & _
                        " and a.cobranca = e.codigo(+) " & _
                        " and a.empresa = f.empresa(+) " & _
                        " and a.filial_conta = f.filial(+) " & _
                        " and a.conta_banco = f.codigo(+) " & _
                        cCamposLayout & _
                        " order by a.emissao, b.nome "

                ' Grouping uses the whole decode expression, not the alias. Oracle does not accept
                ' a select alias in GROUP BY, so the expression must match the select list
                ' character for character.
                sSqlGrafico = "select decode(a.conta_banco, null, 'Não está em banco', f.nome||' ('||a.conta_banco||')') conta_banco, sum(a.saldo) valor_aberto " & _
                        " from crec_titulo a, v_coml_cliente b, v_coml_repres c, sist_moeda d, crec_cobranca e, cont_conta_banco f " & _
                        " where a.empresa = " & _empresa & _
                        " and a.situacao in (0,1,2,3,4,5,6,7,8,9,11) " & _
                        " and a.data_cancto is null " & _
                        " and a.cliente = b.codigo " & _
                        " and a.repres = c.codigo(+) " & _
                        " and a.moeda = d.codigo " & _
                        " and a.cobranca = e.codigo(+) " & _
                        " and a.empresa = f.empresa(+) " & _
                        " and a.filial_conta = f.filial(+) " & _
                        " and a.conta_banco = f.codigo(+) " & _
                        cCamposLayout & _
                        " group by decode(a.conta_banco, null, 'Não está em banco', f.nome||' ('||a.conta_banco||')') " & _
                        " order by 1 "
            Else

                ' The group text is built the same way as in the unconverted branch, so switching
                ' the currency filter does not change how titles are grouped by account.
                sSql = "select '' vazio, 'Conta: '||decode(a.conta_banco, null, 'Não está em banco', f.nome||' ('||a.conta_banco||')') conta_banco, a.titulo, " & _
                        " trunc(a.vencto) vencto, trunc(a.emissao) emissao, b.nome nome_cliente, " & _
                        "  f_sist_mascara_cpf_cnpj(b.cpf_cnpj) cpf_cnpj, " & _
                        " c.nome nome_repres, d.sigla||'->R$' moeda, trunc(a.saldo * F_SIST_MOEDA_VALOR( a.moeda, sysdate),2) valor_aberto, " & _
                        " case " & _
                        " when trunc(sysdate) > trunc(vencto) then trunc((a.saldo + (a.saldo * (" & TxtJurosmesFormatado & ") * (trunc(sysdate) - trunc(a.vencto))))* F_SIST_MOEDA_VALOR( a.moeda, sysdate),2) else a.saldo * F_SIST_MOEDA_VALOR( a.moeda, sysdate) " & _
                        " end as valor_corrigido, " & _
                        " a.nosso_numero, " & _
                        " a.nota_fiscal, a.serie, a.pedido, e.nome||' ('||a.cobranca||')' desc_cobranca, a.filial, " & _
                        " case   " & _
                        "  when trunc(sysdate) > trunc(a.vencto) then 'V'   " & _
                        "  else 'N' " & _
                        "  end as vencido " & _
                        " from crec_titulo a, v_coml_cliente b, v_coml_repres c, sist_moeda d, crec_cobranca e, cont_conta_banco f " & _
                        " where a.empresa = " & _empresa & _
                        " and a.situacao in (0,1,2,3,4,5,6,7,8,9,11) " & _
                        " and a.data_cancto is null " & _
                        " and a.cliente = b.codigo " & _
                        " and a.repres = c.codigo(+) " & _
                        " and a.moeda = d.codigo " & _
                        " and a.cobranca = e.codigo(+) " & _
                        " and a.empresa = f.empresa(+) " & _
                        " and a.filial_conta = f.filial(+) " & _
                        " and a.conta_banco = f.codigo(+) " & _
                        cCamposLayout & _
                        " order by a.emissao, b.nome "

                ' Grouped by the same decode as the unconverted chart query. The converted sum is
                ' not truncated, so it can exceed the grid's truncated rows by cents.
                sSqlGrafico = "select decode(a.conta_banco, null, 'Não está em banco', f.nome||' ('||a.conta_banco||')') conta_banco, sum(a.saldo * F_SIST_MOEDA_VALOR( a.moeda, sysdate)) valor_aberto " & _
                        " from crec_titulo a, v_coml_cliente b, v_coml_repres c, sist_moeda d, crec_cobranca e, cont_conta_banco f " & _
                        " where a.empresa = " & _empresa & _
                        " and a.situacao in (0,1,2,3,4,5,6,7,8,9,11) " & _
                        " and a.data_cancto is null " & _
                        " and a.cliente = b.codigo " & _
                        " and a.repres = c.codigo(+) " & _
                        " and a.moeda = d.codigo " & _
                        " and a.cobranca = e.codigo(+) " & _
                        " and a.empresa = f.empresa(+) " & _
                        " and a.filial_conta = f.filial(+) " & _
                        " and a.conta_banco = f.codigo(+) " & _
                        cCamposLayout & _
                        " group by decode(a.conta_banco, null, 'Não está em banco', f.nome||' ('||a.conta_banco||')') " & _
                        " order by 1 "
            End If


        ElseIf GuiaCliente.IsSelected Then

            ' Refreshes only the client tab's DataSet and table fields.
            dsCliente.Clear()
            dtCliente.Clear()
            dtClienteGrafico.Clear()

            ' Unconverted branch. Rows are ordered by client name and then due date, matching the
            ' view sort set after Fill.
            If CStr(cbMoeda.SelectedValue) <> "-1" Then

                ' The client group text combines name, code and phone. When a phone part is null,
                ' Oracle's || treats it as empty, so the text still forms.
                sSql = "select '' vazio, b.nome||' ('||a.cliente||') '||'Fone: '||b.ddd_fone||'-'||b.fone nome_cliente, a.titulo, trunc(a.vencto) vencto, trunc(a.emissao) emissao, " & _
                        " f_sist_mascara_cpf_cnpj(b.cpf_cnpj) cpf_cnpj, " & _
                        " c.nome nome_repres, d.sigla moeda, a.saldo valor_aberto, " & _
                        " case " & _
                        " when trunc(sysdate) > trunc(vencto) then trunc(a.saldo + (a.saldo * (" & TxtJurosmesFormatado & ") * (trunc(sysdate) - trunc(a.vencto))),2) else a.saldo " & _
                        " end as valor_corrigido, " & _
                        " decode(a.conta_banco, null, null, f.nome||' ('||a.conta_banco||')') conta_banco, a.nosso_numero, " & _
                        " a.nota_fiscal, a.serie, a.pedido, e.nome||' ('||a.cobranca||')' desc_cobranca, a.filial, " & _
                        " case   " & _
                        "  when trunc(sysdate) > trunc(a.vencto) then 'V'   " & _
                        "  else 'N' " & _
                        "  end as vencido " & _
                        " from crec_titulo a, v_coml_cliente b, v_coml_repres c, sist_moeda d, crec_cobranca e, cont_conta_banco f " & _
                        " where a.empresa = " & _empresa & _
                        " and a.situacao in (0,1,2,3,4,5,6,7,8,9,11) " & _
                        " and a.data_cancto is null " & _
                        " and a.cliente = b.codigo " & _
                        " and a.repres = c.codigo(+) " & _
                        " and a.moeda = d.codigo " & _
                        " and a.cobranca = e.codigo(+) " & _
                        " and a.empresa = f.empresa(+) " & _
                        " and a.filial_conta = f.filial(+) " & _
                        " and a.conta_banco = f.codigo(+) " & _
                        cCamposLayout & _
                        " order by b.nome, a.vencto "

                ' The chart groups by client name only. Different clients with the same name add
                ' into one bar, while the grid keeps them apart because its key includes the code.
                sSqlGrafico = "select b.nome nome_cliente, sum(a.saldo) valor_aberto " & _
                        " from crec_titulo a, v_coml_cliente b, v_coml_repres c, sist_moeda d, crec_cobranca e, cont_conta_banco f " & _
                        " where a.empresa = " & _empresa & _
                        " and a.situacao in (0,1,2,3,4,5,6,7,8,9,11) " & _
                        " and a.data_cancto is null " & _
                        " and a.cliente = b.codigo " & _
                        " and a.repres = c.codigo(+) " & _
                        " and a.moeda = d.codigo " & _
                        " and a.cobranca = e.codigo(+) " & _
                        " and a.empresa = f.empresa(+) " & _
                        " and a.filial_conta = f.filial(+) " & _
                        " and a.conta_banco = f.codigo(+) " & _
                        cCamposLayout & _
                        " group by b.nome " & _
                        " order by 1 "
            Else
                ' trunc is applied to the converted product, so each valor_aberto here has at most
                ' two decimals.
                sSql = "select '' vazio, b.nome||' ('||a.cliente||') '||'Fone: '||b.ddd_fone||'-'||b.fone nome_cliente, a.titulo, trunc(a.vencto) vencto, trunc(a.emissao) emissao, " & _
                        " f_sist_mascara_cpf_cnpj(b.cpf_cnpj) cpf_cnpj, " & _
                        " c.nome nome_repres, d.sigla||'->R$' moeda, trunc(a.saldo* F_SIST_MOEDA_VALOR( a.moeda, sysdate),2) valor_aberto, " & _
                        " case " & _
                        " when trunc(sysdate) > trunc(vencto) then trunc((a.saldo + (a.saldo * (" & TxtJurosmesFormatado & ") * (trunc(sysdate) - trunc(a.vencto))))* F_SIST_MOEDA_VALOR( a.moeda, sysdate),2) else a.saldo * F_SIST_MOEDA_VALOR( a.moeda, sysdate) " & _
                        " end as valor_corrigido, " & _
                        " decode(a.conta_banco, null, null, f.nome||' ('||a.conta_banco||')') conta_banco, a.nosso_numero, " & _
                        " a.nota_fiscal, a.serie, a.pedido, e.nome||' ('||a.cobranca||')' desc_cobranca, a.filial, " & _
                        " case   " & _
                        "  when trunc(sysdate) > trunc(a.vencto) then 'V'   " & _
                        "  else 'N' " & _
                        "  end as vencido " & _
                        " from crec_titulo a, v_coml_cliente b, v_coml_repres c, sist_moeda d, crec_cobranca e, cont_conta_banco f " & _
                        " where a.empresa = " & _empresa & _
                        " and a.situacao in (0,1,2,3,4,5,6,7,8,9,11) " & _
                        " and a.data_cancto is null " & _
                        " and a.cliente = b.codigo " & _
                        " and a.repres = c.codigo(+) " & _
                        " and a.moeda = d.codigo " & _
                        " and a.cobranca = e.codigo(+) " & _
                        " and a.empresa = f.empresa(+) " & _
                        " and a.filial_conta = f.filial(+) " & _
                        " and a.conta_banco = f.codigo(+) " & _
                        cCamposLayout & _
                        " order by b.nome, a.vencto "

                ' Grouped by b.nome alone, as in the unconverted chart, so same-name clients still
                ' merge into one bar after conversion.
                sSqlGrafico = "select b.nome nome_cliente, sum(a.saldo * F_SIST_MOEDA_VALOR( a.moeda, sysdate)) valor_aberto " & _
                        " from crec_titulo a, v_coml_cliente b, v_coml_repres c, sist_moeda d, crec_cobranca e, cont_conta_banco f " & _
                        " where a.empresa = " & _empresa & _
                        " and a.situacao in (0,1,2,3,4,5,6,7,8,9,11) " & _
                        " and a.data_cancto is null " & _
                        " and a.cliente = b.codigo " & _
                        " and a.repres = c.codigo(+) " & _
                        " and a.moeda = d.codigo " & _
                        " and a.cobranca = e.codigo(+) " & _
                        " and a.empresa = f.empresa(+) " & _
                        " and a.filial_conta = f.filial(+) " & _
                        " and a.conta_banco = f.codigo(+) " & _
                        cCamposLayout & _
                        " group by b.nome " & _
                        " order by 1 "
            End If

        ElseIf GuiaRepresentante.IsSelected Then

            ' Refreshes only the representative tab's DataSet and table fields.
            dsRepresentante.Clear()
            dtRepresentante.Clear()
            dtRepresentanteGrafico.Clear()

            ' Unconverted branch. The group text includes the representative code and phone; a
            ' title with no representative gives a text made of only the literal parts.
            If CStr(cbMoeda.SelectedValue) <> "-1" Then
                ' Only this tab adds the commission columns to the detail rows.
                sSql = "select '' vazio, c.nome||' ('||a.repres||')'||' Fone: '||c.ddd_fone||'-'||c.fone nome_repres, a.titulo, trunc(a.vencto) vencto, trunc(a.emissao) emissao, b.nome nome_cliente, " & _
                        "  f_sist_mascara_cpf_cnpj(b.cpf_cnpj) cpf_cnpj, " & _
                        " d.sigla moeda, a.saldo valor_aberto, " & _
                        " case " & _
                        " when trunc(sysdate) > trunc(vencto) then trunc(a.saldo + (a.saldo * (" & TxtJurosmesFormatado & ") * (trunc(sysdate) - trunc(a.vencto))),2) else a.saldo " & _
                        " end as valor_corrigido, " & _
                        " decode(a.conta_banco, null, null, f.nome||' ('||a.conta_banco||')') conta_banco, a.nosso_numero, " & _
                        " a.nota_fiscal, a.serie, a.pedido, e.nome||' ('||a.cobranca||')' desc_cobranca, a.filial, " & _
                        " case   " & _
                        "  when trunc(sysdate) > trunc(a.vencto) then 'V'   " & _
                        "  else 'N' " & _
                        "  end as vencido, a.comissao, a.comissao_2, a.valor_comissao " & _
                        " from crec_titulo a, v_coml_cliente b, v_coml_repres c, sist_moeda d, crec_cobranca e, cont_conta_banco f " & _
                        " where a.empresa = " & _empresa & _
                        " and a.situacao in (0,1,2,3,4,5,6,7,8,9,11) " & _
                        " and a.data_cancto is null " & _
                        " and a.cliente = b.codigo " & _
                        " and a.repres = c.codigo(+) " & _
                        " and a.moeda = d.codigo " & _
                        " and a.cobranca = e.codigo(+) " & _
                        " and a.empresa = f.empresa(+) " & _
                        " and a.filial_conta = f.filial(+) " & _
                        " and a.conta_banco = f.codigo(+) " & _
                        cCamposLayout & _
                        " order by c.nome, a.vencto "

                ' The chart groups by representative name only, so representatives who share a
                ' name share one total.
                sSqlGrafico = "select c.nome nome_repres, sum(a.saldo) valor_aberto " & _
                        " from crec_titulo a, v_coml_cliente b, v_coml_repres c, sist_moeda d, crec_cobranca e, cont_conta_banco f " & _
                        " where a.empresa = " & _empresa & _
                        " and a.situacao in (0,1,2,3,4,5,6,7,8,9,11) " & _
                        " and a.data_cancto is null " & _
                        " and a.cliente = b.codigo " & _
                        " and a.repres = c.codigo(+) " & _
                        " and a.moeda = d.codigo " & _
                        " and a.cobranca = e.codigo(+) " & _
                        " and a.empresa = f.empresa(+) " & _
                        " and a.filial_conta = f.filial(+) " & _
                        " and a.conta_banco = f.codigo(+) " & _
                        cCamposLayout & _
                        " group by c.nome " & _
                        " order by 1 "
            Else
                ' Only the saldo-based columns are multiplied by the conversion factor. comissao,
                ' comissao_2 and valor_comissao are returned as stored, in the title's own
                ' currency.
                sSql = "select '' vazio, c.nome||' ('||a.repres||')'||' Fone: '||c.ddd_fone||'-'||c.fone nome_repres, a.titulo, trunc(a.vencto) vencto, trunc(a.emissao) emissao, b.nome nome_cliente, " & _
                        "  f_sist_mascara_cpf_cnpj(b.cpf_cnpj) cpf_cnpj, " & _
                        " d.sigla||'->R$' moeda, trunc(a.saldo* F_SIST_MOEDA_VALOR( a.moeda, sysdate),2) valor_aberto, " & _
                        " case " & _
                        " when trunc(sysdate) > trunc(vencto) then trunc((a.saldo + (a.saldo * (" & TxtJurosmesFormatado & ") * (trunc(sysdate) - trunc(a.vencto))))* F_SIST_MOEDA_VALOR( a.moeda, sysdate),2) else a.saldo * F_SIST_MOEDA_VALOR( a.moeda, sysdate) " & _
                        " end as valor_corrigido, " & _
                        " decode(a.conta_banco, null, null, f.nome||' ('||a.conta_banco||')') conta_banco, a.nosso_numero, " & _
                        " a.nota_fiscal, a.serie, a.pedido, e.nome||' ('||a.cobranca||')' desc_cobranca, a.filial, " & _
                        " case   " & _
                        "  when trunc(sysdate) > trunc(a.vencto) then 'V'   " & _
                        "  else 'N' " & _
                        "  end as vencido, a.comissao, a.comissao_2, a.valor_comissao " & _
                        " from crec_titulo a, v_coml_cliente b, v_coml_repres c, sist_moeda d, crec_cobranca e, cont_conta_banco f " & _
                        " where a.empresa = " & _empresa & _
                        " and a.situacao in (0,1,2,3,4,5,6,7,8,9,11) " & _
                        " and a.data_cancto is null " & _
                        " and a.cliente = b.codigo " & _
                        " and a.repres = c.codigo(+) " & _
                        " and a.moeda = d.codigo " & _
                        " and a.cobranca = e.codigo(+) " & _
                        " and a.empresa = f.empresa(+) " & _
                        " and a.filial_conta = f.filial(+) " & _
                        " and a.conta_banco = f.codigo(+) " & _
                        cCamposLayout & _
                        " order by c.nome, a.vencto "

                ' Titles with no representative have a null c.nome and sum into a single bar with
                ' a null label.
                sSqlGrafico = "select c.nome nome_repres, sum(a.saldo * F_SIST_MOEDA_VALOR( a.moeda, sysdate)) valor_aberto " & _
                        " from crec_titulo a, v_coml_cliente b, v_coml_repres c, sist_moeda d, crec_cobranca e, cont_conta_banco f " & _
                        " where a.empresa = " & _empresa & _
                        " and a.situacao in (0,1,2,3,4,5,6,7,8,9,11) " & _
                        " and a.data_cancto is null " & _
                        " and a.cliente = b.codigo " & _
                        " and a.repres = c.codigo(+) " & _
                        " and a.moeda = d.codigo " & _
                        " and a.cobranca = e.codigo(+) " & _
                        " and a.empresa = f.empresa(+) " & _
                        " and a.filial_conta = f.filial(+) " & _
                        " and a.conta_banco = f.codigo(+) " & _
                        cCamposLayout & _
                        " group by c.nome " & _
                        " order by 1 "
            End If

        ElseIf GuiaCidade.IsSelected Then

            ' Refreshes only the city tab's DataSet and table fields.
            dsCidade.Clear()
            dtCidade.Clear()
            dtCidadeGrafico.Clear()

            ' Unconverted branch. The city tab is the first to add sist_cidade as g, which the
            ' later tabs also join.
            If CStr(cbMoeda.SelectedValue) <> "-1" Then
                ' sist_cidade is an outer join, so a client whose city has no match still appears,
                ' labelled " (code)".
                sSql = "select '' vazio, g.descricao||' ('||b.cidade||')' desc_cidade, a.titulo, trunc(a.vencto) vencto, trunc(a.emissao) emissao, b.nome nome_cliente, " & _
                    "  f_sist_mascara_cpf_cnpj(b.cpf_cnpj) cpf_cnpj, " & _
                    " d.sigla moeda, a.saldo valor_aberto, " & _
                    " case " & _
                    " when trunc(sysdate) > trunc(vencto) then trunc(a.saldo + (a.saldo * (" & TxtJurosmesFormatado & ") * (trunc(sysdate) - trunc(a.vencto))),2) else a.saldo " & _
                    " end as valor_corrigido, " & _
                    " decode(a.conta_banco, null, null, f.nome||' ('||a.conta_banco||')') conta_banco, a.nosso_numero, " & _
                    " a.nota_fiscal, a.serie, a.pedido, e.nome||' ('||a.cobranca||')' desc_cobranca, a.filial, " & _
                    " case   " & _
                    "  when trunc(sysdate) > trunc(a.vencto) then 'V'   " & _
                    "  else 'N' " & _
                    "  end as vencido " & _
                    " from crec_titulo a, v_coml_cliente b, v_coml_repres c, sist_moeda d, crec_cobranca e, cont_conta_banco f, sist_cidade g " & _
                    " where a.empresa = " & _empresa & _
                    " and a.situacao in (0,1,2,3,4,5,6,7,8,9,11) " & _
                    " and a.data_cancto is null " & _
                    " and a.cliente = b.codigo " & _
                    " and a.repres = c.codigo(+) " & _
                    " and a.moeda = d.codigo " & _
                    " and a.cobranca = e.codigo(+) " & _
                    " and a.empresa = f.empresa(+) " & _
                    " and a.filial_conta = f.filial(+) " & _
                    " and a.conta_banco = f.codigo(+) " & _
                    " and b.cidade = g.codigo(+) " & _
                    cCamposLayout & _
                    " order by g.descricao, a.vencto "

                ' The group expression repeats the select expression because Oracle does not
                ' accept the desc_cidade alias in GROUP BY.
                sSqlGrafico = "select g.descricao||' ('||b.cidade||')' desc_cidade, sum(a.saldo) valor_aberto " & _
                    " from crec_titulo a, v_coml_cliente b, v_coml_repres c, sist_moeda d, crec_cobranca e, cont_conta_banco f, sist_cidade g " & _
                    " where a.empresa = " & _empresa & _
                    " and a.situacao in (0,1,2,3,4,5,6,7,8,9,11) " & _
                    " and a.data_cancto is null " & _
                    " and a.cliente = b.codigo " & _
                    " and a.repres = c.codigo(+) " & _
                    " and a.moeda = d.codigo " & _
                    " and a.cobranca = e.codigo(+) " & _
                    " and a.empresa = f.empresa(+) " & _
                    " and a.filial_conta = f.filial(+) " & _
                    " and a.conta_banco = f.codigo(+) " & _
                    " and b.cidade = g.codigo(+) " & _
                    cCamposLayout & _
                    " group by g.descricao||' ('||b.cidade||')' " & _
                    " order by 1 "
            Else
                ' The text of the city group is the same as in the unconverted branch, so grouping
                ' and view sort behave alike in both.
                sSql = "select '' vazio, g.descricao||' ('||b.cidade||')' desc_cidade, a.titulo, trunc(a.vencto) vencto, trunc(a.emissao) emissao, b.nome nome_cliente, " & _
                    "  f_sist_mascara_cpf_cnpj(b.cpf_cnpj) cpf_cnpj, " & _
                    " d.sigla||'->R$' moeda, trunc(a.saldo * F_SIST_MOEDA_VALOR( a.moeda, sysdate),2) valor_aberto, " & _
                    " case " & _
                    " when trunc(sysdate) > trunc(vencto) then trunc((a.saldo + (a.saldo * (" & TxtJurosmesFormatado & ") * (trunc(sysdate) - trunc(a.vencto))))* F_SIST_MOEDA_VALOR( a.moeda, sysdate),2) else a.saldo * F_SIST_MOEDA_VALOR( a.moeda, sysdate) " & _
                    " end as valor_corrigido, " & _
                    " decode(a.conta_banco, null, null, f.nome||' ('||a.conta_banco||')') conta_banco, a.nosso_numero, " & _
                    " a.nota_fiscal, a.serie, a.pedido, e.nome||' ('||a.cobranca||')' desc_cobranca, a.filial, " & _
                    " case   " & _
                    "  when trunc(sysdate) > trunc(a.vencto) then 'V'   " & _
                    "  else 'N' " & _
                    "  end as vencido " & _
                    " from crec_titulo a, v_coml_cliente b, v_coml_repres c, sist_moeda d, crec_cobranca e, cont_conta_banco f, sist_cidade g " & _
                    " where a.empresa = " & _empresa & _
                    " and a.situacao in (0,1,2,3,4,5,6,7,8,9,11) " & _
                    " and a.data_cancto is null " & _
                    " and a.cliente = b.codigo " & _
                    " and a.repres = c.codigo(+) " & _
                    " and a.moeda = d.codigo " & _
                    " and a.cobranca = e.codigo(+) " & _
                    " and a.empresa = f.empresa(+) " & _
                    " and a.filial_conta = f.filial(+) " & _
                    " and a.conta_banco = f.codigo(+) " & _
                    " and b.cidade = g.codigo(+) " & _
                    cCamposLayout & _
                    " order by g.descricao, a.vencto "

                ' The sum of converted balances is not truncated, unlike each grid row's
                ' valor_aberto.
                sSqlGrafico = "select g.descricao||' ('||b.cidade||')' desc_cidade, sum(a.saldo* F_SIST_MOEDA_VALOR( a.moeda, sysdate)) valor_aberto " & _
                    " from crec_titulo a, v_coml_cliente b, v_coml_repres c, sist_moeda d, crec_cobranca e, cont_conta_banco f, sist_cidade g " & _
                    " where a.empresa = " & _empresa & _
                    " and a.situacao in (0,1,2,3,4,5,6,7,8,9,11) " & _
                    " and a.data_cancto is null " & _
                    " and a.cliente = b.codigo " & _
                    " and a.repres = c.codigo(+) " & _
                    " and a.moeda = d.codigo " & _
                    " and a.cobranca = e.codigo(+) " & _
                    " and a.empresa = f.empresa(+) " & _
                    " and a.filial_conta = f.filial(+) " & _
                    " and a.conta_banco = f.codigo(+) " & _
                    " and b.cidade = g.codigo(+) " & _
                    cCamposLayout & _
                    " group by g.descricao||' ('||b.cidade||')' " & _
                    " order by 1 "
            End If


        ElseIf GuiaCobranca.IsSelected Then

            ' Refreshes only the collection-type tab's DataSet and table fields.
            dsCobranca.Clear()
            dtCobranca.Clear()
            dtCobrancaGrafico.Clear()

            ' Unconverted branch, ordered by collection name and then due date.
            If CStr(cbMoeda.SelectedValue) <> "-1" Then
                ' The collection type is the group column here, so desc_cobranca is not repeated
                ' among the row columns. sist_cidade is joined but no column from it is selected.
                sSql = "select '' vazio, e.nome||' ('||a.cobranca||')' desc_cobranca, a.titulo, trunc(a.vencto) vencto, trunc(a.emissao) emissao, b.nome nome_cliente, " & _
                    "  f_sist_mascara_cpf_cnpj(b.cpf_cnpj) cpf_cnpj, " & _
                    " d.sigla moeda, a.saldo valor_aberto, " & _
                    " case " & _
                    " when trunc(sysdate) > trunc(vencto) then trunc(a.saldo + (a.saldo * (" & TxtJurosmesFormatado & ") * (trunc(sysdate) - trunc(a.vencto))),2) else a.saldo " & _
                    " end as valor_corrigido, " & _
                    " decode(a.conta_banco, null, null, f.nome||' ('||a.conta_banco||')') conta_banco, a.nosso_numero, " & _
                    " a.nota_fiscal, a.serie, a.pedido, a.filial, " & _
                    " case   " & _
                    "  when trunc(sysdate) > trunc(a.vencto) then 'V'   " & _
                    "  else 'N' " & _
                    "  end as vencido " & _
                    " from crec_titulo a, v_coml_cliente b, v_coml_repres c, sist_moeda d, crec_cobranca e, cont_conta_banco f, sist_cidade g " & _
                    " where a.empresa = " & _empresa & _
                    " and a.situacao in (0,1,2,3,4,5,6,7,8,9,11) " & _
                    " and a.data_cancto is null " & _
                    " and a.cliente = b.codigo " & _
                    " and a.repres = c.codigo(+) " & _
                    " and a.moeda = d.codigo " & _
                    " and a.cobranca = e.codigo(+) " & _
                    " and a.empresa = f.empresa(+) " & _
                    " and a.filial_conta = f.filial(+) " & _
                    " and a.conta_banco = f.codigo(+) " & _
                    " and b.cidade = g.codigo(+) " & _
                    cCamposLayout & _
                    " order by e.nome, a.vencto "

                ' Titles without a collection type fall into a single " ()" group.
                sSqlGrafico = "select e.nome||' ('||a.cobranca||')' desc_cobranca, sum(a.saldo) valor_aberto " & _
                    " from crec_titulo a, v_coml_cliente b, v_coml_repres c, sist_moeda d, crec_cobranca e, cont_conta_banco f, sist_cidade g " & _
                    " where a.empresa = " & _empresa & _
                    " and a.situacao in (0,1,2,3,4,5,6,7,8,9,11) " & _
                    " and a.data_cancto is null " & _
                    " and a.cliente = b.codigo " & _
                    " and a.repres = c.codigo(+) " & _
                    " and a.moeda = d.codigo " & _
                    " and a.cobranca = e.codigo(+) " & _
                    " and a.empresa = f.empresa(+) " & _
                    " and a.filial_conta = f.filial(+) " & _
                    " and a.conta_banco = f.codigo(+) " & _
                    " and b.cidade = g.codigo(+) " & _
                    cCamposLayout & _
                    " group by e.nome||' ('||a.cobranca||')' " & _
                    " order by 1 "
            Else
                ' Converted branch. As in the unconverted one, desc_cobranca appears once, as the
                ' group column.
                sSql = "select '' vazio, e.nome||' ('||a.cobranca||')' desc_cobranca, a.titulo, trunc(a.vencto) vencto, trunc(a.emissao) emissao, b.nome nome_cliente, " & _
                    "  f_sist_mascara_cpf_cnpj(b.cpf_cnpj) cpf_cnpj, " & _
                    " d.sigla||'->R$' moeda, trunc(a.saldo * F_SIST_MOEDA_VALOR( a.moeda, sysdate),2) valor_aberto, " & _
                    " case " & _
                    " when trunc(sysdate) > trunc(vencto) then trunc((a.saldo + (a.saldo * (" & TxtJurosmesFormatado & ") * (trunc(sysdate) - trunc(a.vencto))))* F_SIST_MOEDA_VALOR( a.moeda, sysdate),2) else a.saldo * F_SIST_MOEDA_VALOR( a.moeda, sysdate) " & _
                    " end as valor_corrigido, " & _
                    " decode(a.conta_banco, null, null, f.nome||' ('||a.conta_banco||')') conta_banco, a.nosso_numero, " & _
                    " a.nota_fiscal, a.serie, a.pedido, a.filial, " & _
                    " case   " & _
                    "  when trunc(sysdate) > trunc(a.vencto) then 'V'   " & _
                    "  else 'N' " & _
                    "  end as vencido " & _
                    " from crec_titulo a, v_coml_cliente b, v_coml_repres c, sist_moeda d, crec_cobranca e, cont_conta_banco f, sist_cidade g " & _
                    " where a.empresa = " & _empresa & _
                    " and a.situacao in (0,1,2,3,4,5,6,7,8,9,11) " & _
                    " and a.data_cancto is null " & _
                    " and a.cliente = b.codigo " & _
                    " and a.repres = c.codigo(+) " & _
                    " and a.moeda = d.codigo " & _
                    " and a.cobranca = e.codigo(+) " & _
                    " and a.empresa = f.empresa(+) " & _
                    " and a.filial_conta = f.filial(+) " & _
                    " and a.conta_banco = f.codigo(+) " & _
                    " and b.cidade = g.codigo(+) " & _
                    cCamposLayout & _
                    " order by e.nome, a.vencto "

                ' Titles without a collection type still fall into the single " ()" bar after
                ' conversion.
                sSqlGrafico = "select e.nome||' ('||a.cobranca||')' desc_cobranca, sum(a.saldo * F_SIST_MOEDA_VALOR( a.moeda, sysdate)) valor_aberto " & _
                    " from crec_titulo a, v_coml_cliente b, v_coml_repres c, sist_moeda d, crec_cobranca e, cont_conta_banco f, sist_cidade g " & _
                    " where a.empresa = " & _empresa & _
                    " and a.situacao in (0,1,2,3,4,5,6,7,8,9,11) " & _
                    " and a.data_cancto is null " & _
                    " and a.cliente = b.codigo " & _
                    " and a.repres = c.codigo(+) " & _
                    " and a.moeda = d.codigo " & _
                    " and a.cobranca = e.codigo(+) " & _
                    " and a.empresa = f.empresa(+) " & _
                    " and a.filial_conta = f.filial(+) " & _
                    " and a.conta_banco = f.codigo(+) " & _
                    " and b.cidade = g.codigo(+) " & _
                    cCamposLayout & _
                    " group by e.nome||' ('||a.cobranca||')' " & _
                    " order by 1 "
            End If

        ElseIf GuiaContaReceita.IsSelected Then

            ' The revenue-account tab's tables live in dsContaCusto and the dtContaCusto fields,
            ' which the print and chart buttons also use for this tab.
            dsContaCusto.Clear()
            dtContaCusto.Clear()
            dtContaCustoGrafico.Clear()

            ' Interest here is applied to the share, not to the whole balance. For example, saldo
            ' 500 at 40 gives 200, and 10 days late at 0.001 per day gives 200 + 2 = 202.00.
            If CStr(cbMoeda.SelectedValue) <> "-1" Then
                ' The outer join to the cost-account split gives one row per split line of a
                ' title. A title with no split gets one row labelled "Sem conta de custo ()".
                ' valor_aberto is the share given by percentual, for example saldo 500 at 40 gives
                ' 200, or the whole balance when percentual is null. "order by 2" sorts on
                ' desc_conta_custo, the second select column, so inserting a column before it
                ' changes the sort.
                sSql = "select '' vazio, decode(Z.titulo,null,'Sem conta de custo',z.titulo) ||' ('||W.conta_custo||')' desc_conta_custo,  a.titulo, trunc(a.vencto) vencto, trunc(a.emissao) emissao, b.nome nome_cliente, " & _
                    "  f_sist_mascara_cpf_cnpj(b.cpf_cnpj) cpf_cnpj, " & _
                    " d.sigla moeda, decode(w.percentual,null, a.saldo, a.saldo * (w.percentual / 100)) valor_aberto, " & _
                    " case " & _
                    " when trunc(sysdate) > trunc(vencto) then trunc(decode(w.percentual,null, a.saldo, a.saldo * (w.percentual / 100)) + (decode(w.percentual,null, a.saldo, a.saldo * (w.percentual / 100)) * (" & TxtJurosmesFormatado & ") * (trunc(sysdate) - trunc(a.vencto))),2) else decode(w.percentual,null, a.saldo, a.saldo * (w.percentual / 100)) " & _
                    " end as valor_corrigido, " & _
                    " decode(a.conta_banco, null, null, f.nome||' ('||a.conta_banco||')') conta_banco, a.nosso_numero, " & _
                    " a.nota_fiscal, a.serie, a.pedido, e.nome||' ('||a.cobranca||')' desc_cobranca, a.filial, " & _
                    " case   " & _
                    "  when trunc(sysdate) > trunc(a.vencto) then 'V'   " & _
                    "  else 'N' " & _
                    "  end as vencido " & _
                    " from crec_titulo a, v_coml_cliente b, v_coml_repres c, sist_moeda d, crec_cobranca e, cont_conta_banco f, sist_cidade g, " & _
                    " crec_titulo_conta_custo w, cust_plano_contas z " & _
                    " where a.empresa = " & _empresa & _
                    " and a.situacao in (0,1,2,3,4,5,6,7,8,9,11) " & _
                    " and a.data_cancto is null " & _
                    " and a.cliente = b.codigo " & _
                    " and a.repres = c.codigo(+) " & _
                    " and a.moeda = d.codigo " & _
                    " and a.cobranca = e.codigo(+) " & _
                    " and a.empresa = f.empresa(+) " & _
                    " and a.filial_conta = f.filial(+) " & _
                    " and a.conta_banco = f.codigo(+) " & _
                    " and b.cidade = g.codigo(+) " & _
                    " and a.empresa = w.empresa(+) " & _
                    " and a.filial = w.filial(+) " & _
                    " and a.titulo = w.titulo(+) " & _
                    " and w.empresa = z.empresa(+) " & _
                    " and w.conta_custo = z.codigo(+) " & _
                    cCamposLayout & _
                    " order by 2, a.vencto "

                ' The group expression must match the desc_conta_custo expression in the detail
                ' query so the chart labels line up with the grid groups.
                sSqlGrafico = "select decode(Z.titulo,null,'Sem conta de custo',z.titulo) ||' ('||W.conta_custo||')' desc_conta_custo, " & _
                    " sum(decode(w.percentual,null, a.saldo, a.saldo * (w.percentual / 100))) valor_aberto " & _
                    " from crec_titulo a, v_coml_cliente b, v_coml_repres c, sist_moeda d, crec_cobranca e, cont_conta_banco f, sist_cidade g, " & _
                    " crec_titulo_conta_custo w, cust_plano_contas z " & _
                    " where a.empresa = " & _empresa & _
                    " and a.situacao in (0,1,2,3,4,5,6,7,8,9,11) " & _
                    " and a.data_cancto is null " & _
                    " and a.cliente = b.codigo " & _
                    " and a.repres = c.codigo(+) " & _
                    " and a.moeda = d.codigo " & _
                    " and a.cobranca = e.codigo(+) " & _
                    " and a.empresa = f.empresa(+) " & _
                    " and a.filial_conta = f.filial(+) " & _
                    " and a.conta_banco = f.codigo(+) " & _
                    " and b.cidade = g.codigo(+) " & _
                    " and a.empresa = w.empresa(+) " & _
                    " and a.filial = w.filial(+) " & _
                    " and a.titulo = w.titulo(+) " & _
                    " and w.empresa = z.empresa(+) " & _
                    " and w.conta_custo = z.codigo(+) " & _
                    cCamposLayout & _
                    " group by decode(Z.titulo,null,'Sem conta de custo',z.titulo) ||' ('||W.conta_custo||')' " & _
                    " order by 1 "
            Else

                ' Here the percentual share is multiplied by the conversion factor without a
                ' trunc, unlike the other converted valor_aberto columns.
                sSql = "select '' vazio, decode(Z.titulo,null,'Sem conta de custo',z.titulo) ||' ('||W.conta_custo||')' desc_conta_custo,  a.titulo, trunc(a.vencto) vencto, trunc(a.emissao) emissao, b.nome nome_cliente, " & _
                        "  f_sist_mascara_cpf_cnpj(b.cpf_cnpj) cpf_cnpj, " & _
                        " d.sigla||'->R$' moeda, decode(w.percentual,null, a.saldo, a.saldo * (w.percentual / 100)) * F_SIST_MOEDA_VALOR( a.moeda, sysdate) valor_aberto, " & _
                        " case " & _
                        " when trunc(sysdate) > trunc(vencto) then trunc((decode(w.percentual,null, a.saldo, a.saldo * (w.percentual / 100)) + (decode(w.percentual,null, a.saldo, a.saldo * (w.percentual / 100)) * (" & TxtJurosmesFormatado & ") * (trunc(sysdate) - trunc(a.vencto))))* F_SIST_MOEDA_VALOR( a.moeda, sysdate),2) else decode(w.percentual,null, a.saldo, a.saldo * (w.percentual / 100)) * F_SIST_MOEDA_VALOR( a.moeda, sysdate) " & _
                        " end as valor_corrigido, " & _
                        " decode(a.conta_banco, null, null, f.nome||' ('||a.conta_banco||')') conta_banco, a.nosso_numero, " & _
                        " a.nota_fiscal, a.serie, a.pedido, e.nome||' ('||a.cobranca||')' desc_cobranca, a.filial, " & _
                        " case   " & _
                        "  when trunc(sysdate) > trunc(a.vencto) then 'V'   " & _
                        "  else 'N' " & _
                        "  end as vencido " & _
                        " from crec_titulo a, v_coml_cliente b, v_coml_repres c, sist_moeda d, crec_cobranca e, cont_conta_banco f, sist_cidade g, " & _
                        " crec_titulo_conta_custo w, cust_plano_contas z " & _
                        " where a.empresa = " & _empresa & _
                        " and a.situacao in (0,1,2,3,4,5,6,7,8,9,11) " & _
                        " and a.data_cancto is null " & _
                        " and a.cliente = b.codigo " & _
                        " and a.repres = c.codigo(+) " & _
                        " and a.moeda = d.codigo " & _
                        " and a.cobranca = e.codigo(+) " & _
                        " and a.empresa = f.empresa(+) " & _
                        " and a.filial_conta = f.filial(+) " & _
                        " and a.conta_banco = f.codigo(+) " & _
                        " and b.cidade = g.codigo(+) " & _
                        " and a.empresa = w.empresa(+) " & _
                        " and a.filial = w.filial(+) " & _
                        " and a.titulo = w.titulo(+) " & _
                        " and w.empresa = z.empresa(+) " & _
                        " and w.conta_custo = z.codigo(+) " & _
                        cCamposLayout & _
                        " order by 2, a.vencto "

                ' Summing shares splits each title's balance across its accounts. When a title's
                ' percentuals add up to 100, its whole converted balance is counted once.
                sSqlGrafico = "select decode(Z.titulo,null,'Sem conta de custo',z.titulo) ||' ('||W.conta_custo||')' desc_conta_custo, " & _
                    " sum(decode(w.percentual,null, a.saldo, a.saldo * (w.percentual / 100)) * F_SIST_MOEDA_VALOR( a.moeda, sysdate)) valor_aberto " & _
                    " from crec_titulo a, v_coml_cliente b, v_coml_repres c, sist_moeda d, crec_cobranca e, cont_conta_banco f, sist_cidade g, " & _
                    " crec_titulo_conta_custo w, cust_plano_contas z " & _
                    " where a.empresa = " & _empresa & _
                    " and a.situacao in (0,1,2,3,4,5,6,7,8,9,11) " & _
                    " and a.data_cancto is null " & _
                    " and a.cliente = b.codigo " & _
                    " and a.repres = c.codigo(+) " & _
                    " and a.moeda = d.codigo " & _
                    " and a.cobranca = e.codigo(+) " & _
                    " and a.empresa = f.empresa(+) " & _
                    " and a.filial_conta = f.filial(+) " & _
                    " and a.conta_banco = f.codigo(+) " & _
                    " and b.cidade = g.codigo(+) " & _
                    " and a.empresa = w.empresa(+) " & _
                    " and a.filial = w.filial(+) " & _
                    " and a.titulo = w.titulo(+) " & _
                    " and w.empresa = z.empresa(+) " & _
                    " and w.conta_custo = z.codigo(+) " & _
                    cCamposLayout & _
                    " group by decode(Z.titulo,null,'Sem conta de custo',z.titulo) ||' ('||W.conta_custo||')' " & _
                    " order by 1 "
            End If


        End If

        'Abre conexão e passa o comando sql
        oConn.Open()
        ' Both commands share one connection. Opening and closing it here does not run anything.
        ' DbDataAdapter.Fill opens a closed connection itself and closes it again, which is what
        ' lets the Fill calls below work after this Close.
        cmd = Nothing
        ' The adapter keeps a reference to this command, so reassigning cmd further down leaves
        ' adapter.SelectCommand on the detail query.
        cmd = New OracleCommand(sSql, oConn)
        cmd.CommandType = CommandType.Text
        ' Parameter names are given without the colon used in the SQL text. The dates go as text,
        ' so Oracle converts them to dates with the session's date format when comparing them with
        ' trunc(...). The text must match that format.
        cmd.Parameters.AddWithValue("data_inicial", data_inicial.Text)
        ' Both date parameters are always added, because the period condition with both
        ' placeholders is always in the filter text.
        cmd.Parameters.AddWithValue("data_final", data_final.Text)
        ' This test must stay identical to the one that added :nota_fiscal to the filter text.
        If TxtNotaFiscal.Text.Length > 0 Then cmd.Parameters.AddWithValue("nota_fiscal", TxtNotaFiscal.Text)
        ' Mirrors the Length test that added :serie, so the placeholder and the parameter appear
        ' or are left out together.
        If TxtSerie.Text.Length > 0 Then cmd.Parameters.AddWithValue("serie", TxtSerie.Text)
        ' adapter is kept in a field of the form, so the detail command stays reachable after this
        ' call returns.
        adapter = New OracleDataAdapter
        adapter.SelectCommand = cmd
        ' Nothing has run on the connection yet. The Fill calls below open it again and close it
        ' once they have read the rows.
        oConn.Close()

        ' The chart command gets the same parameter set as the detail command because it embeds
        ' the same filter text with the same placeholders.
        oConn.Open()
        ' cmd is reused for the chart command. The detail command stays held by adapter.
        cmd = Nothing
        cmd = New OracleCommand(sSqlGrafico, oConn)
        cmd.CommandType = CommandType.Text
        ' The chart query embeds the same cCamposLayout, so it needs the same two date parameters.
        cmd.Parameters.AddWithValue("data_inicial", data_inicial.Text)
        cmd.Parameters.AddWithValue("data_final", data_final.Text)
        ' Same conditions as for the detail command, so the chart query binds exactly the
        ' placeholders it contains.
        If TxtNotaFiscal.Text.Length > 0 Then cmd.Parameters.AddWithValue("nota_fiscal", TxtNotaFiscal.Text)
        If TxtSerie.Text.Length > 0 Then cmd.Parameters.AddWithValue("serie", TxtSerie.Text)
        ' adapterGrafico is also a form field and is created anew on each call, like adapter.
        adapterGrafico = New OracleDataAdapter
        adapterGrafico.SelectCommand = cmd
        ' As with the detail command, Fill reopens the connection when the chart table is loaded.
        oConn.Close()

        'Executa
        If GuiaVencto.IsSelected Then
            ' Each tab fills its own DataSet under a fixed table name. The field is then pointed
            ' at that table, so it always refers to the table Fill just loaded. The names in
            ' DefaultView.Sort must match the column aliases in the select. Renaming an alias
            ' without changing the sort string makes the assignment throw.
            adapter.Fill(dsVencto, "vencto")
            ' Looking the table up by name after Fill picks up the table Fill created on the first
            ' run, or the one it appended to on later runs.
            dtVencto = dsVencto.Tables("vencto")
            dtVencto.DefaultView.Sort = "vencto, nome_cliente"

            ' The chart table goes into the same DataSet under another name, so dsVencto.Clear at
            ' the start of the next run empties both.
            adapterGrafico.Fill(dsVencto, "venctoGrafico")
            dtVenctoGrafico = dsVencto.Tables("venctoGrafico")
            ' FormGrafico walks DefaultView, so this sort sets the left-to-right order of the
            ' due-date bars.
            dtVenctoGrafico.DefaultView.Sort = "vencto"

        ElseIf GuiaEmissao.IsSelected Then
            ' Fills the detail table of the issue-date tab under the name "emissao".
            adapter.Fill(dsEmissao, "emissao")
            dtEmissao = dsEmissao.Tables("emissao")
            dtEmissao.DefaultView.Sort = "emissao, nome_cliente"

            ' The issue-date chart rows share dsEmissao with the detail rows.
            adapterGrafico.Fill(dsEmissao, "emissaoGrafico")
            dtEmissaoGrafico = dsEmissao.Tables("emissaoGrafico")
            ' Bars follow issue dates in ascending order.
            dtEmissaoGrafico.DefaultView.Sort = "emissao"

        ElseIf GuiaContaBanco.IsSelected Then
            ' The view sort puts the bank-account group first, then due date and client,
            ' regardless of the SQL "order by". The grid follows this sort.
            adapter.Fill(dsContaBanco, "conta_banco")
            ' The field now points at the table Fill just loaded.
            dtContaBanco = dsContaBanco.Tables("conta_banco")
            dtContaBanco.DefaultView.Sort = "conta_banco, vencto, nome_cliente"

            ' Chart rows for the bank-account tab go into dsContaBanco under their own name.
            adapterGrafico.Fill(dsContaBanco, "ContaBancoGrafico")
            dtContaBancoGrafico = dsContaBanco.Tables("ContaBancoGrafico")
            ' The sort is on the label text, so "Não está em banco" takes its alphabetical place
            ' among the account names.
            dtContaBancoGrafico.DefaultView.Sort = "conta_banco"

        ElseIf GuiaCliente.IsSelected Then
            ' Fills the client tab's detail rows into dsCliente.
            adapter.Fill(dsCliente, "cliente")
            dtCliente = dsCliente.Tables("cliente")
            ' The view sort uses the combined name, code and phone text, so it orders by client
            ' name first.
            dtCliente.DefaultView.Sort = "nome_cliente, vencto"

            adapterGrafico.Fill(dsCliente, "ClienteGrafico")
            dtClienteGrafico = dsCliente.Tables("ClienteGrafico")
            ' Bars are in alphabetical order of client name.
            dtClienteGrafico.DefaultView.Sort = "nome_cliente"

        ElseIf GuiaRepresentante.IsSelected Then
            ' Fills the representative tab's detail rows into dsRepresentante.
            adapter.Fill(dsRepresentante, "representante")
            dtRepresentante = dsRepresentante.Tables("representante")
            ' Rows group by the combined representative text and then by due date.
            dtRepresentante.DefaultView.Sort = "nome_repres, vencto"

            adapterGrafico.Fill(dsRepresentante, "RepresGrafico")
            dtRepresentanteGrafico = dsRepresentante.Tables("RepresGrafico")
            ' Bars are alphabetical by representative name. A null name from titles with no
            ' representative sorts first in a DataView.
            dtRepresentanteGrafico.DefaultView.Sort = "nome_repres"

        ElseIf GuiaCidade.IsSelected Then
            ' Fills the city tab's detail rows into dsCidade.
            adapter.Fill(dsCidade, "cidade")
            dtCidade = dsCidade.Tables("cidade")
            ' Sorting on desc_cidade puts titles whose city has no description, labelled "
            ' (code)", before the named cities.
            dtCidade.DefaultView.Sort = "desc_cidade, vencto"

            adapterGrafico.Fill(dsCidade, "CidadeGrafico")
            dtCidadeGrafico = dsCidade.Tables("CidadeGrafico")
            ' Bars follow the same city text order as the grid groups.
            dtCidadeGrafico.DefaultView.Sort = "desc_cidade"

        ElseIf GuiaCobranca.IsSelected Then
            ' Fills the collection-type tab's detail rows into dsCobranca.
            adapter.Fill(dsCobranca, "cobranca")
            dtCobranca = dsCobranca.Tables("cobranca")
            dtCobranca.DefaultView.Sort = "desc_cobranca, vencto"

            ' Chart totals per collection type go into dsCobranca under "CobrancaGrafico".
            adapterGrafico.Fill(dsCobranca, "CobrancaGrafico")
            dtCobrancaGrafico = dsCobranca.Tables("CobrancaGrafico")
            dtCobrancaGrafico.DefaultView.Sort = "desc_cobranca"

        ElseIf GuiaContaReceita.IsSelected Then
            ' desc_conta_custo is the alias of the second select column, the same column the SQL
            ' orders by position.
            adapter.Fill(dsContaCusto, "conta_custo")
            ' The field now points at the freshly loaded revenue-account detail table.
            dtContaCusto = dsContaCusto.Tables("conta_custo")
            dtContaCusto.DefaultView.Sort = "desc_conta_custo, vencto"


            ' Chart totals per cost account go into the same DataSet as the detail rows.
            adapterGrafico.Fill(dsContaCusto, "conta_custoGrafico")
            dtContaCustoGrafico = dsContaCusto.Tables("conta_custoGrafico")
            ' Bars follow the account label text, including the "Sem conta de custo" group.
            dtContaCustoGrafico.DefaultView.Sort = "desc_conta_custo"
        End If


        ' The tab checks run in the same order as in the query and fill chains. Only the selected
        ' tab's table was refilled in this call.
        If GuiaVencto.IsSelected = True Then

            ' The returned table is the one the field was just pointed at, already carrying its
            ' view sort.
            Return dtVencto

        ElseIf GuiaEmissao.IsSelected = True Then

            ' Returns the issue-date detail table filled above.
            Return dtEmissao

        ElseIf GuiaContaBanco.IsSelected Then

            ' Returns the bank-account detail table, whose view sort groups by account.
            Return dtContaBanco

        ElseIf GuiaCliente.IsSelected Then

            ' Returns the client detail table.
            Return dtCliente

        ElseIf GuiaRepresentante.IsSelected Then

            ' Returns the representative detail table, the only one with the commission columns.
            Return dtRepresentante

        ElseIf GuiaCidade.IsSelected Then

            ' Returns the city detail table.
            Return dtCidade

        ElseIf GuiaCobranca.IsSelected Then

            ' Returns the collection-type detail table.
            Return dtCobranca

        Else

            ' Reached only when the revenue-account tab is selected, since every other tab has its
            ' own branch above.
            Return dtContaCusto

        End If

    End Function


#End Region


End Class
