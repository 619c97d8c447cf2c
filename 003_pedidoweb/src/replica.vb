''' <summary>
''' ERP to web: each job reads its rows from the ERP (conn_oracle) and writes them into the web
''' shop's table (conn_mysql) with REPLACE INTO, so a row already there is updated. atualiza_web
''' hands the ERP's status of the web orders back to the shop.
''' </summary>
Module replica

    ''' <summary>
    ''' Copies every row of sqlOracle into tabela, the select's columns in the order of colunas.
    ''' </summary>
    Private Sub replica_tabela(ByVal nome As String, ByVal sqlOracle As String, ByVal tabela As String, ByVal colunas As String)
        Dim cont As Integer
        Dim dt As DataTable = conn_oracle.ora_getDataTable(sqlOracle)
        For Each dw As DataRow In dt.Rows
            Dim valores As String = String.Join(", ", Enumerable.Range(0, dw.ItemArray.Length).Select(Function(i) "@p" & i))
            Try
                conn_mysql.mysql_executeQuery("replace into " & tabela & " (" & colunas & ") values (" & valores & ")", dw.ItemArray)
                cont = cont + 1
            Catch ex As Exception
                MsgBox("Erro ao gravar " & nome & ": " & ex.Message)
            End Try
        Next
        If Atualiza.Retorno = "S" Then
            MsgBox("Tabela: " & nome & " - " & cont.ToString & " registros inseridos ou atualizados!")
        End If
    End Sub

    Public Sub estados()
        replica_tabela("Estados", "select codigo, sigla, descricao from sist_estado", "estados", "idestado, sigla, nm_estado")
    End Sub

    Public Sub cidades()
        replica_tabela("Cidades", "select codigo, descricao, estado from sist_cidade", "cidades", "idcidade, nm_cidade, idestado")
    End Sub

    Public Sub clientes()
        replica_tabela("Clientes", "select c.codigo, s.nome, s.cpf_cnpj, s.cidade from coml_cliente c, sist_correntista s where s.codigo = c.codigo", _
            "clientes", "idcliente, nm_cliente, cpf_cnpj, idcidade")
    End Sub

    Public Sub produtos()
        replica_tabela("Produtos", "select produto, desc_produto, unidade_uso, decode(data_inativo, null, 'S', 'N') from v_enge_produto_cadastro where tipo_produto <> 'S'", _
            "produtos", "idproduto, nm_produto, un, ativo")
    End Sub

    Public Sub tabela_precos()
        replica_tabela("Tabela de Preços", "select empresa, nvl(codigo_tabela, 999), produto, preco_vista from cust_produto_venda where preco_vista > 0", _
            "tabela_precos", "idempresa, idtabela, idproduto, vlr_unit")
    End Sub

    Public Sub tabela_clientes()
        replica_tabela("Tabela de Preços dos Clientes", "select codigo, tabela_preco from coml_cliente where tabela_preco is not null", _
            "tabela_clientes", "idcliente, idtabela")
    End Sub

    Public Sub titulo_pagto()
        replica_tabela("Títulos", "select empresa, filial, titulo, cliente, emissao, vencto, valor_titulo, saldo, data_pagto, decode(saldo, 0, 'P', 'A') from crec_titulo where data_cancto is null", _
            "titulos", "idempresa, idfilial, idtitulo, idcliente, dt_emissao, dt_vencimento, vlr_titulo, vlr_saldo, dt_pagamento, situacao")
    End Sub

    ''' <summary>
    ''' Web orders that the ERP has taken up (situacao other than 1, 4 or 8) get its status in the shop.
    ''' </summary>
    Public Sub atualiza_web()
        Dim cont As Integer
        Dim dt As DataTable = conn_oracle.ora_getDataTable("select pedido, situacao from coml_pedido_online where origem = 'W' and situacao not in (1, 4, 8)")
        For Each dw As DataRow In dt.Rows
            Try
                conn_mysql.mysql_executeQuery("update pedidos set idstatus = @p0 where idpedido = @p1 and idstatus in (4, 8)", dw("situacao"), dw("pedido"))
                cont = cont + 1
            Catch ex As Exception
                MsgBox("Erro ao atualizar pedido: " & dw("pedido").ToString() & " Erro: " & ex.Message)
            End Try
        Next
        If Atualiza.Retorno = "S" Then
            MsgBox("Tabela: Pedidos Integrados - " & cont.ToString & " registros inseridos ou atualizados!")
        End If
    End Sub

End Module
