Imports MySql.Data.MySqlClient

Module retorno

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, e.g. O'Neil
    ''' becomes O''Neil.
    ''' </summary>
    Private Function texto_oracle(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

    ''' <summary>
    ''' Reads web orders with status 4 or 8 from MySQL, finds the representative of the user who
    ''' created each one, writes or updates its header in the Oracle table coml_pedido_online, then
    ''' sets the MySQL order to status 8.
    ''' </summary>
    Public Sub pedidos()
        ' receber os pedidos gerados na web
        Dim cont As Integer
        Dim sql As String
        ' The date is formatted as dd/mm/yyyy to match the TO_DATE masks below, a null idcondicao
        ' becomes '1' and a null prazo_pagto becomes '0', and obs is converted to char so it
        ' arrives as text.
        sql = "Select idempresa, idpedido, date_format(dt_inclusao,'%d/%m/%Y') dt_inclusao, idcliente, ifnull(idcondicao,'1') idcondicao, idpedido_cliente, ifnull(prazo_pagto,'0') prazo_pagto, idstatus, convert(obs, char) obs, usuario_inclusao from pedidos where idstatus in (4,8)"

        Dim dt As DataTable = conn_mysql.mysql_getDataTable(sql)
        Dim sql_oracle, empresa, pedido, usuario As String
        Dim repres As String
        ' Despite its name, this is True when Oracle already holds a header for this pedido and
        ' empresa, which selects the update branch; False selects the insert branch.
        Dim sem_representante As Boolean = False
        Dim dr As MySqlDataReader
        Dim sql_usuarios As String
        For Each dw As DataRow In dt.Rows()
            pedido = dw("idpedido").ToString()
            empresa = dw("idempresa").ToString()
            sql_oracle = "Select * from coml_pedido_online where pedido = " & pedido & " and empresa = " & empresa
            sem_representante = conn_oracle.ora_getDataReader(sql_oracle).HasRows
            usuario = dw("usuario_inclusao").ToString()
            ' buscar o representante do usuário que inseriu
            sql_usuarios = "Select idrepresentante from usuarios where username = '" & MySqlHelper.EscapeString(usuario) & "'"
            dr = conn_mysql.mysql_getDataReader(sql_usuarios)
            ' Reset for each order. If the user has no row, Read returns False and reading the
            ' field throws. A null idrepresentante also fails the conversion to String. In both
            ' cases the catch shows a message and repres stays empty.
            repres = ""
            Try
                dr.Read()
                repres = dr("idrepresentante")
            Catch ex As Exception
                MsgBox("Erro ao buscar representante!" & ex.Message & "'" & usuario & "'")
            End Try
            dr.Close()
            ' An order without a representative gets no Oracle write and no status change, and it
            ' is not counted, so the next run selects it again.
            If repres = "" Then Continue For

            ' Only headers still at situacao 1 are changed, and situacao takes the MySQL status (4
            ' or 8). The representative is written both as repres and as usuario.
            If sem_representante = True Then
                sql_oracle = "update coml_pedido_online set origem = 'W', repres = " & repres & _
                " , data_emissao = TO_DATE('" & dw("dt_inclusao") & " 00:00:00', 'DD/MM/YYYY HH24:MI:SS')," & _
                " data_cadastro = TO_DATE('" & dw("dt_inclusao") & " 00:00:00', 'DD/MM/YYYY HH24:MI:SS')," & _
                " razao_social = 'Cliente Internet" & _
                "', tipo_frete = 'CIF" & _
                "', condicao_pagto = '" & texto_oracle(dw("idcondicao").ToString()) & _
                "', usuario = " & repres & _
                " , situacao = " & dw("idstatus").ToString() & _
                " , codigo_cliente = " & dw("idcliente").ToString() & _
                " , obs = '" & texto_oracle(dw("obs").ToString()) & "'" & _
                " , pedido_cliente = '" & texto_oracle(dw("idpedido_cliente").ToString()) & "'" & _
                " , prazo = '" & texto_oracle(dw("prazo_pagto").ToString()) & _
                "' where pedido = " & dw("idpedido").ToString() & " and empresa = " & dw("idempresa").ToString() & _
                " and situacao in (1)"

            Else
                ' A new header always starts with origem 'W' and situacao 1. repres and idcliente
                ' go in unquoted, so they must be numeric text.
                sql_oracle = "Insert into COML_PEDIDO_ONLINE" & _
                "(EMPRESA, PEDIDO, ORIGEM, REPRES, DATA_EMISSAO, DATA_CADASTRO, CODIGO_CLIENTE, RAZAO_SOCIAL, TIPO_FRETE, CONDICAO_PAGTO, USUARIO, SITUACAO, OBS, PEDIDO_CLIENTE, PRAZO) " & _
                "VALUES (" & dw("idempresa").ToString() & ", " & dw("idpedido").ToString() & _
                " , 'W', " & repres & ", TO_DATE('" & dw("dt_inclusao") & " 00:00:00', 'DD/MM/YYYY HH24:MI:SS'), " & _
                "TO_DATE('" & dw("dt_inclusao") + " 00:00:00', 'DD/MM/YYYY HH24:MI:SS'), " & _
                dw("idcliente").ToString() & ", 'Cliente Internet" & _
                "', 'CIF', '" & texto_oracle(dw("idcondicao").ToString()) & _
                "', " & repres & ", 1" & _
                " , '" & texto_oracle(dw("obs").ToString()) & "', '" & texto_oracle(dw("idpedido_cliente").ToString()) & "', '" & texto_oracle(dw("prazo_pagto").ToString()) & "')"
            End If
            ' An Oracle failure is only shown. The loop goes on, and the MySQL status below is
            ' still set to 8.
            Try
                conn_oracle.ora_executeQuery(sql_oracle)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            ' atualiza o status do pedido para inserido = 8
            Dim sql_update As String = "update pedidos set idstatus = 8 where idpedido = " & dw("idpedido").ToString()
            ' The MySQL update is keyed by idpedido alone, without empresa.
            Try
                conn_mysql.mysql_executeQuery(sql_update)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            ' Counts every order that reaches this point, including ones whose Oracle statement
            ' failed.
            cont = cont + 1
        Next
        ' The summary dialog appears only when Atualiza.Retorno equals "S".
        If Atualiza.Retorno = "S" Then
            MsgBox("Tabela: Pedidos - " & cont.ToString & " registros inseridos ou atualizados!")
        End If

    End Sub

    ''' <summary>
    ''' Works in two passes over the same item rows. The first pass deletes the Oracle items and the
    ''' situacao 1 header of every affected order. The second pass inserts each item again.
    ''' </summary>
    Public Sub pedidos_itens()
        Dim cont As Integer
        Dim sql As String
        ' Numbers get two decimals in en_us format and then lose their commas, e.g. 1234.5 becomes
        ' 1,234.50 and then 1234.50, a literal Oracle accepts with a dot. Items of every order
        ' with status 4 or 8 are selected.
        sql = "Select iditem, idempresa, idpedido, UCASE(idproduto) idproduto, un, replace(format(qt, 2,'en_us'),',','') qt, replace(format(vlr_unit,2,'en_us'),',','') vlr_unit, replace(format(vlr_desconto, 2,'en_us'),',','') vlr_desconto, replace(format(vlr_acrescimo, 2,'en_us'),',','') vlr_acrescimo, replace(format(vl_total, 2,'en_us'),',','') vl_total, date_format(dt_inclusao,'%d/%m/%Y') dt_inclusao, hora_inclusao, usuario_inclusao, date_format(dt_alteracao,'%d/%m/%Y') dt_alteracao, usuario_alteracao, replace(format(ifnull(per_desc,0), 2,'en_us'),',','') per_desc from pedidos_itens where idpedido in (select idpedido from pedidos where idstatus in (4,8))"
        Dim dt As DataTable = conn_mysql.mysql_getDataTable(sql)
        ' The sequence counter is never reset between orders. If the first order has three items
        ' they get 1, 2 and 3, and the next order starts at 4.
        Dim i As Double = 1.0
        Dim sql_busca As String
        Dim sql_oracle, pedido, empresa, produto, nm_produto As String
        Dim dr As MySqlDataReader, tam As Integer
        ' The delete runs once per item row. After the first item of an order, the later deletes
        ' for that order find nothing. This pass must finish before any insert, or a later row of
        ' the same order would delete items already inserted.
        For Each dw As DataRow In dt.Rows()
            sql_oracle = "delete from coml_pedido_online_itens where pedido = " & dw("idpedido").ToString() & _
                " and empresa = " & dw("idempresa").ToString()
            Try
                conn_oracle.ora_executeQuery(sql_oracle)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            ' Only a header at situacao 1 is removed, including one that pedidos has just inserted
            ' with situacao 1. Headers with any other situacao stay.
            sql_oracle = "delete from coml_pedido_online where pedido = " & dw("idpedido").ToString() & _
                " and empresa = " & dw("idempresa").ToString() & " and situacao = 1"
            Try
                conn_oracle.ora_executeQuery(sql_oracle)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Next

        ' Second pass: fetch the product name and insert one Oracle item per row.
        For Each dw As DataRow In dt.Rows()
            pedido = dw("idpedido").ToString()
            empresa = dw("idempresa").ToString()
            produto = dw("idproduto").ToString()
            ' buscar o nome do produto
            Dim sql_produtos As String = "Select ifnull(nm_produto,'vazio') nm_produto from produtos where idproduto = " & "'" & MySqlHelper.EscapeString(produto) & "'"
            dr = conn_mysql.mysql_getDataReader(sql_produtos)
            ' A null name arrives as 'vazio' through ifnull. A missing product row makes the field
            ' read throw, leaving the name empty so it becomes 'Produto Web'.
            nm_produto = ""
            Try
                dr.Read()
                nm_produto = dr("nm_produto").ToString
                tam = nm_produto.Length
                ' Names are cut to 50 characters, e.g. a 63 character name keeps its first 50.
                If tam > 50 Then tam = 50
                nm_produto = nm_produto.Substring(0, tam)
            Catch ex As Exception
                MsgBox("Erro ao buscar produto!" & produto & " - " & nm_produto & " - " & ex.Message & _
                "'" & sql_busca & "'")
            End Try
            If nm_produto.Length = 0 Then
                nm_produto = "Produto Web"
            End If
            dr.Close()

            ' buscar a data de entrega
            Dim dt_entrega As String
            ' Falls back to dt_inclusao when dt_entrega is null.
            Dim sql_pedidos As String = "Select ifnull(dt_entrega, dt_inclusao) dt_entrega from pedidos where idpedido = " & dw("idpedido").ToString()
            Dim dr_pedidos As MySqlDataReader = conn_mysql.mysql_getDataReader(sql_pedidos)
            Try
                dr_pedidos.Read()
                dt_entrega = dr_pedidos("dt_entrega")
            Catch ex As Exception
                MsgBox("Erro ao buscar pedido!" & ex.Message & "'" & sql_busca & "'")
            End Try
            dr_pedidos.Close()
            ' TAMANHO, COR_FUNDO, COR_IMPRESSAO and MODELO are filled with 'P'. qt, vlr_unit,
            ' vl_total and per_desc go in unquoted as the dot-decimal strings produced by the
            ' select.
            sql_oracle = "Insert into COML_PEDIDO_ONLINE_ITENS" & _
            "(EMPRESA, PEDIDO, PRODUTO,DESCRICAO_PRODUTO, NM_FANTASIA_PRODUTO, TAMANHO, COR_FUNDO," & _
            "COR_IMPRESSAO, MODELO, QTDE, PRECO_UNITARIO, VALOR_ITEM, SEQUENCIA, PERC_DESCONTO) VALUES (" & dw("idempresa").ToString() & ", " & dw("idpedido").ToString() & _
            " , '" & texto_oracle(dw("idproduto").ToString()) & "', '" & texto_oracle(nm_produto) & "', '" & texto_oracle(nm_produto) & "', " & _
            "'P', 'P', 'P', 'P' , " & dw("qt").ToString() & ", " & dw("vlr_unit").ToString() & _
            " , " & dw("vl_total").ToString() & " , " & i.ToString() & _
            ", " & dw("per_desc").ToString() & ")"
            ' A failed insert names the order and product. Counter and sequence still advance, so
            ' the failed item leaves a gap in SEQUENCIA.
            Try
                conn_oracle.ora_executeQuery(sql_oracle)
            Catch ex As Exception
                MsgBox("Erro ao inserir pedido: " & dw("idpedido").ToString() & _
                     " Produto: " & dw("idproduto").ToString() & " Erro: " & ex.Message)
            End Try
            cont = cont + 1
            i = i + 1
        Next
        If Atualiza.Retorno = "S" Then
            MsgBox("Tabela: Pedido Itens - " & cont.ToString & " registros inseridos ou atualizados!")
        End If
    End Sub

End Module
