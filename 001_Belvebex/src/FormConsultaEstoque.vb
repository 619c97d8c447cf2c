''' <summary>
''' A stock lookup form: the user picks filters such as branch, group, family, product, stock type,
''' product type, supplier, below-minimum and negative stock, and sees matching products with
''' quantities, price and purchase cost. The constructor builds a FlexGrid in code, and Load fills
''' every filter combo from SQL that adds an "all" row, then calls Preenche(False) once so the
''' shared DataSet table "produtos_estoque" exists before both grids are bound to it. Each Consultar
''' click calls Preenche(True), which rebuilds the WHERE clause from the combos and refills that
''' same table in place, so the bound grids refresh without rebinding. The FlexGrid contents can be
''' exported to an Excel file.
''' </summary>
Public Class FormConsultaEstoque

    Private Shared defaultInstance As FormConsultaEstoque
    Dim SControle As New SControle.SControle
    Dim ComboBelvebex As New ComboBelvebex.ComboBelvebex
    ''' <summary>
    ''' Holds the single "produtos_estoque" table that both grids bind to and that Preenche clears
    ''' and refills.
    ''' </summary>
    Dim ds As New DataSet
    Public Classe As New ClasseBelvebex.ClasseBelvebex
    Private adapterEstoque As OracleClient.OracleDataAdapter
    ''' <summary>
    ''' Passed to Classe.CriaGrade when the TrueDBGrid is created in Load.
    ''' </summary>
    Public MeuEstilo As Decimal = 1
    Private c1TDBGridEstoque As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Public Cols As C1.Win.C1TrueDBGrid.C1DisplayColumnCollection
    Public CodigoEmpresa, CodigoFilial As Integer
    Private Sessao As String = ""
    Public tituloConsultar As String = ""
    Private tituloConsultado As String = ""
    Private tituloPrograma As String = ""
    Private percentual As Double
    Private valorCusto, valorTitulo As Double
    ''' <summary>
    ''' Company and branch of the connected session, read in Load and put into every combo query and
    ''' into the main query in Preenche.
    ''' </summary>
    Private _empresa, _filial As Integer
    Private fg As C1.Win.C1FlexGrid.C1FlexGrid

    Public Sub New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call
        If defaultInstance Is Nothing Then defaultInstance = Me

        InicializaFlex()
    End Sub

    Public Shared ReadOnly Property [Default]() As FormConsultaEstoque
        Get
            ' The instance is created lazily on first access, and the FormClosed handler clears
            ' it, so a closed form is never returned and the next access builds a new one.
            If defaultInstance Is Nothing Then
                defaultInstance = New FormConsultaEstoque()
                AddHandler defaultInstance.FormClosed, AddressOf defaultInstance_FormClosed
            End If

            Return defaultInstance
        End Get
    End Property
    ''' <summary>
    ''' Resetting the shared field lets Default create a fresh form after this one closes.
    ''' </summary>
    Private Shared Sub defaultInstance_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        defaultInstance = Nothing
    End Sub
    ''' <summary>
    ''' Called from the constructor after InitializeComponent; it builds the FlexGrid in code and
    ''' places it in painelEstoque, where Dock Fill makes the grid fill the panel whatever Location
    ''' and Size were set.
    ''' </summary>
    Private Sub InicializaFlex()

        ' create grid and add it to the form:
        fg = New C1.Win.C1FlexGrid.C1FlexGrid
        fg.BeginInit()
        SuspendLayout()
        ' por precaução redefinimos os estilos de cores
        fg.Anchor = CType(AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right, AnchorStyles)
        fg.BackColor = System.Drawing.SystemColors.Window
        fg.ColumnInfo = "10,1,0,0,0,75,Columns:"
        fg.Location = New System.Drawing.Point(8, 32)
        fg.Name = "fg"
        fg.Size = New System.Drawing.Size(536, 280)
        fg.Styles = New C1.Win.C1FlexGrid.CellStyleCollection("Fixed{BackColor:Control;ForeColor:ControlText;Border:Flat,1,ControlDark,Both;}" & vbTab & "Highlight{BackColor:Highlight;ForeColor:HighlightText;}" & vbTab & "Search{BackColor:Highlight;ForeColor:HighlightText;}" & vbTab & "Frozen{BackColor:Beige;}" & vbTab & "EmptyArea{BackColor:AppWorkspace;Border:Flat,1,ControlDarkDark,Both;}" & vbTab & "GrandTotal{BackColor:Black;ForeColor:White;}" & vbTab & "Subtotal0{BackColor:ControlDarkDark;ForeColor:Black;}" & vbTab & "Subtotal1{BackColor:ControlDarkDark;ForeColor:Black;}" & vbTab & "Subtotal2{BackColor:ControlDarkDark;ForeColor:Black;}" & vbTab & "Subtotal3{BackColor:ControlDarkDark;ForeColor:Black;}" & vbTab & "Subtotal4{BackColor:ControlDarkDark;ForeColor:Black;}" & vbTab & "Subtotal5{BackColor:ControlDarkDark;ForeColor:Black;}" & vbTab)
        fg.TabIndex = 0
        fg.Dock = DockStyle.Fill
        ' set grid style
        fg.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        'add grid to form
        Me.painelEstoque.Controls.Add(fg)
        ' end init
        fg.EndInit()
        ResumeLayout(False)

    End Sub

    Private Sub FormConsultaEstoque_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)


        ' The same session string is given to Classe so its DBRetornaValor call below runs on the
        ' connected session.
        Sessao = BelvebexConecta.Default.Sessao
        Classe.Sessao = BelvebexConecta.Default.Sessao

        ' --------------------------------------------------------------------------------------------
        ' -- ESCONDE A BARRA DE BOTOES
        painelRodape.Visible = False
        ' --------------------------------------------------------------------------------------------

        ' PEGA A EMPRESA E FILIAL CONECTADA E O QUE SAI NA TELA CONSULTAR E CONSULTADO
        Dim Res As String
        _empresa = BelvebexConecta.Default.CodigoEmpresa
        _filial = BelvebexConecta.Default.CodigoFilial
        ' The result looks like "fantasia(empresa/filial)" and is appended to the program
        ' description to form the window title.
        Res = Classe.DBRetornaValor("Select fantasia||'('||empresa||'/'||filial||')' from sist_empresa where empresa = " & _empresa & " and filial = " & _filial)
        tituloPrograma = Belvebex.Default.DescricaoPrograma
        Me.Text = tituloPrograma & " - " & Res

        Dim cmd As String

        ' -----------------------------------------------------------
        ' FILIAL
        ' -----------------------------------------------------------
        cmd = "select to_char(lpad(b.empresa,3,'0')||lpad(b.filial,3,'0')) codigo_empresa, " & _
              " b.fantasia||' ('||b.empresa||'/'||b.filial||' )' nome_empresa" & _
              " from sist_empresa_usuario a, " & _
              " sist_empresa b" & _
              " where(a.empresa = b.empresa)" & _
              " and a.filial = b.filial" & _
              " and a.usuario = " & BelvebexConecta.Default.CodigoUsuario
        ' Only branches linked to the logged-in user within the connected company are offered;
        ' each value is company and branch zero-padded to three digits each, for example company 1
        ' branch 2 gives "001002".
        cmd = cmd & " and b.empresa = " & _empresa

        ' The "000000" row is the "all branches" choice; Preenche reads its company part as 0 and
        ' adds no branch filter.
        cmd = cmd & " union all select '000000' codigo_empresa, 'Todas' nome_empresa from dual "
        cmd = cmd & " order by 2 "

        Belvebex.Default.PreencherC1Combo(cbFilial, "codigo_empresa", "nome_empresa", cmd)
        cbFilial.SelectedValue = "000000"
        ' -----------------------------------------------------------

        ' -----------------------------------------------------------
        ' GRUPO
        ' -----------------------------------------------------------
        cmd = "select rpad(a.codigo,4,' ')||rpad(b.sub_grupo,4,' ') codigo, " & _
              "a.nome||' / '||b.nome descricao " & _
              " from admm_grupo a, admm_sub_grupo b " & _
              " where a.empresa = b.empresa " & _
              " and a.codigo = b.grupo " & _
              " and a.empresa = " & _empresa & _
              " union all select '00000000' codigo, 'Todos' descricao from dual " & _
              " order by 2"

        ' Each group value is group code and subgroup each padded with rpad to four characters, so
        ' Preenche can split it at offset 4.
        Belvebex.Default.PreencherC1Combo(cbGrupoProduto, "codigo", "descricao", cmd)
        cbGrupoProduto.SelectedValue = "00000000"
        ' -----------------------------------------------------------

        ' -----------------------------------------------------------
        ' FAMILIA
        ' -----------------------------------------------------------
        cmd = "select codigo, nome from admm_familia_produto " & _
                " where empresa = " & _empresa & _
                " union all select -1 codigo, 'Todas' nome from dual " & _
                " order by nome"

        Belvebex.Default.PreencherC1Combo(cbFamilia, "codigo", "nome", cmd)
        ' The family sentinel is the number -1 in SQL but is selected here and compared in
        ' Preenche as the string "-1".
        cbFamilia.SelectedValue = "-1"
        ' -----------------------------------------------------------

        ' -----------------------------------------------------------
        ' PRODUTO
        ' -----------------------------------------------------------
        cmd = "select produto, desc_produto from v_enge_produto_cadastro a where a.empresa = " & _empresa
        cmd = cmd & " union all select '-1' produto, 'Todos' desc_produto from dual "
        cmd = cmd & " order by 2 "

        Belvebex.Default.PreencherC1Combo(cbProduto, "produto", "desc_produto", cmd)
        cbProduto.SelectedValue = "-1"
        ' -----------------------------------------------------------

        ' -----------------------------------------------------------
        ' ESTOQUE
        ' -----------------------------------------------------------
        cmd = "select estoque, nome from esto_tipo "
        ' The -2 row means stock type 1; Preenche turns it into a filter on stock 1 that also
        ' keeps products with no stock row.
        cmd = cmd & " union all select -2 estoque, 'Produtos para venda (Estoque 1)' nome from dual "
        cmd = cmd & " union all select -1 estoque, 'Todos estoques' nome from dual "
        cmd = cmd & " order by 2 "

        Belvebex.Default.PreencherC1Combo(cbEstoque, "estoque", "nome", cmd)
        ' Stock type 1 is the starting filter rather than all stocks.
        cbEstoque.SelectedValue = "-2"
        ' -----------------------------------------------------------

        ' -----------------------------------------------------------
        ' TIPO_PRODUTO
        ' -----------------------------------------------------------
        cmd = "select codigo, descricao from enge_produto_tipo"
        cmd = cmd & " union all select '-1' codigo, 'Todos os tipos' descricao from dual "
        cmd = cmd & " order by 2 "

        Belvebex.Default.PreencherC1Combo(cbTipoProduto, "codigo", "descricao", cmd)
        cbTipoProduto.SelectedValue = "-1"
        ' -----------------------------------------------------------

        ' -----------------------------------------------------------
        ' FORNECEDOR
        ' -----------------------------------------------------------
        cmd = "select codigo, nome from sist_correntista where codigo in ( select fornecedor from admm_produto_fornecedor)"
        cmd = cmd & " union all select -1 codigo, 'Todos' descricao from dual "
        cmd = cmd & " order by 2 "

        Belvebex.Default.PreencherC1Combo(cbFornecedor, "codigo", "nome", cmd)
        cbFornecedor.SelectedValue = "-1"
        ' -----------------------------------------------------------


        ' -----------------------------------------------------------
        ' PRODUTO MINIMO
        ' -----------------------------------------------------------
        cmd = "select 'S' codigo, 'Sim' descricao from dual "
        cmd = cmd & " union all select 'N' codigo, 'Não' descricao from dual "
        cmd = cmd & " order by 2 "

        Belvebex.Default.PreencherC1Combo(cbProdMin, "codigo", "descricao", cmd)
        ' "N" means no below-minimum filter; "S" restricts results to products under their
        ' minimum.
        cbProdMin.SelectedValue = "N"
        ' -----------------------------------------------------------

        ' -----------------------------------------------------------
        ' ESTOQUE NEGATIVO
        ' -----------------------------------------------------------
        cmd = "select 'S' codigo, 'Sim' descricao from dual "
        cmd = cmd & " union all select 'N' codigo, 'Não' descricao from dual "
        cmd = cmd & " union all select 'T' codigo, 'Todos' descricao  from dual "
        cmd = cmd & " order by 2 "

        Belvebex.Default.PreencherC1Combo(cbEstoqueNegativo, "codigo", "descricao", cmd)
        ' "T" applies no quantity filter; only "N" is handled in Preenche, so "S" and "T" both
        ' show every quantity.
        cbEstoqueNegativo.SelectedValue = "T"
        ' -----------------------------------------------------------

        Me.c1TDBGridEstoque = Classe.CriaGrade(Me.MeuEstilo)
        Preenche(False)

        Me.c1TDBGridEstoque.AllowAddNew = False
        Me.c1TDBGridEstoque.AllowDelete = False
        Me.c1TDBGridEstoque.AllowUpdate = False
        Me.c1TDBGridEstoque.ExtendRightColumn = True
        Me.c1TDBGridEstoque.DataSource = ds.Tables("produtos_estoque")

        ' LIMPA O FLEX
        fg.Tree.Clear()
        fg.Clear()
        fg.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        fg.AllowMerging = C1.Win.C1FlexGrid.AllowMergingEnum.Nodes
        fg.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Cell

        ' Integer division makes the fixed tree column a quarter of the default width, for example
        ' 75 becomes 18.
        fg.Cols(0).Width = fg.Cols.DefaultSize \ 4
        fg.Tree.Style = C1.Win.C1FlexGrid.TreeStyleFlags.Complete
        fg.Styles.Normal.Border.Style = C1.Win.C1FlexGrid.BorderStyleEnum.Raised
        fg.Styles.Normal.Trimming = System.Drawing.StringTrimming.EllipsisCharacter

        ' estilos para itens negativos
        With fg.Styles.Add("Vermelho")
            .ForeColor = Color.Red
        End With
        With fg.Styles.Add("Azul")
            .ForeColor = Color.Blue
        End With
        ' estilos alternado de cinzas
        With fg.Styles.Add("Branco2")
            .BackColor = Color.White
        End With
        With fg.Styles.Add("Azul2")
            .BackColor = Color.SkyBlue
        End With

        ' OwnerDraw is required for the grid to raise OwnerDrawCell, which is where the
        ' alternating row colours are applied.
        fg.DrawMode = C1.Win.C1FlexGrid.DrawModeEnum.OwnerDraw
        AddHandler fg.OwnerDrawCell, AddressOf _flex_OwnerDrawCell

        ' set grid style
        fg.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        ' Both grids share the same DataTable, so refilling it in Preenche updates both.
        fg.DataSource = ds.Tables("produtos_estoque")

        ' Column 1 holds the product code and carries the tree lines.
        fg.Tree.Column = 1

        fg.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        fg.AllowAddNew = False
        fg.AllowDelete = False

        ' Captions are written into header row 0 after binding so that the query column names are
        ' replaced; columns 1 to 13 follow the order of the select list in Preenche.
        fg(0, 1) = "Produto"
        fg(0, 2) = "Descrição do Produto"
        fg(0, 3) = "Estoque"
        fg(0, 4) = "Filial/loja"
        fg(0, 5) = "Complemento"
        fg(0, 6) = "Qtde"
        fg(0, 7) = "Qtde em todas lojas"
        fg(0, 8) = "Valor"
        fg(0, 9) = "Unidade"
        fg(0, 10) = "Código Fabricante"
        fg(0, 11) = "Minimo"
        fg(0, 12) = "Máximo"
        fg(0, 13) = "Custo Compra"

        ' declare a coluna Total como uma decimal com 2 casas
        fg.Cols(6).Format = "##,###,###,##0.0000"
        fg.Cols(7).Format = "##,###,###,##0.0000"
        fg.Cols(8).Format = "##,###,###,##0.00"
        fg.Cols(11).Format = "##,###,###,##0.0000"
        fg.Cols(12).Format = "##,###,###,##0.0000"
        fg.Cols(13).Format = "##,###,###,##0.0000"
        fg.AllowEditing = False

    End Sub
    ''' <summary>
    ''' Rows are coloured by parity only: even data rows get white and odd rows sky blue, while
    ''' header row 0 keeps its own style.
    ''' </summary>
    Private Sub _flex_OwnerDrawCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs)
        ' cor alternada de cinzas
        If e.Row > 0 Then
            For i As Integer = 1 To fg.Rows.Count - 1
                If e.Row Mod 2 = 0 Then
                    e.Style = fg.Styles("Branco2")
                Else
                    e.Style = fg.Styles("Azul2")
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Indexes 5, 10 and 11 are qtde, estoque_minimo and estoque_maximo in the select list of
    ''' Preenche.
    ''' </summary>
    Private Sub c1TDBGridEstoque_FetchCellStyle(ByVal sender As Object, _
                                                ByVal e As C1.Win.C1TrueDBGrid.FetchCellStyleEventArgs)

        Dim myStyle As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        ' Static keeps one bold font for all calls instead of creating a new one for each cell.
        Static myFont As Font = New Font(myStyle.Font, FontStyle.Bold)
        Dim qtde, minimo, maximo As Double

        qtde = 0
        minimo = 0
        maximo = 0

        ' -- compara com estoque
        Try
            ' A value that cannot be converted, such as a null quantity, leaves the variable at 0.
            qtde = Convert.ToDouble(Me.c1TDBGridEstoque(e.Row, 5).ToString)
        Catch
        End Try

        ' -- compara com estoque minimo
        Try
            minimo = Convert.ToDouble(Me.c1TDBGridEstoque(e.Row, 10).ToString)
        Catch
        End Try


        Try
            maximo = Convert.ToDouble(Me.c1TDBGridEstoque(e.Row, 11).ToString)
        Catch
        End Try

        ' For example qtde 3 with minimo 5 turns the cell red and bold.
        If qtde < minimo Then
            e.CellStyle.ForeColor = Color.Red
            e.CellStyle.Font = myFont
        End If

        ' For example qtde 12 with maximo 10 turns it blue; when a row's maximo is 0 any positive
        ' quantity is blue, and when both tests hold the blue assignment wins because it runs
        ' last.
        If qtde > maximo Then
            e.CellStyle.ForeColor = Color.Blue
            e.CellStyle.Font = myFont
        End If
    End Sub

    ''' <summary>
    ''' With controle False it builds only the fixed product probe; with True it reads every filter
    ''' combo, and in both cases the product type and supplier filters are appended, though at load
    ''' both combos hold "-1" and add nothing.
    ''' </summary>
    Private Sub Preenche(ByVal controle As Boolean)

        Dim _comando As String
        Dim _condicao As String
        Dim empresa, filial As Integer
        Dim _estoque As String

        _comando = ""
        _condicao = ""
        ' "-1" is passed to f_esto_qtde unless a specific stock is chosen, and it is used both in
        ' the below-minimum filter and in the total_em_estoque column.
        _estoque = "-1"

        Try
            ' Fill appends rows to an existing table, so it is cleared first; the Try covers the
            ' first call, when the table does not exist yet.
            ds.Tables("produtos_estoque").Clear()
        Catch
        End Try

        If Not controle Then
            ' The load pass filters on a fixed product code only, so Fill still creates the
            ' "produtos_estoque" table and its columns before both grids bind to it in Load.
            _condicao = "and a.produto = '----0000000'"
        Else

            ' -- FILIAL
            Try
                ' For "001002" empresa is 1 and filial 2; a company part of 0 (the "000000" row)
                ' skips the filter, and only the branch is compared since the company is already
                ' fixed in the main query.
                empresa = Integer.Parse(cbFilial.SelectedValue.ToString.Substring(0, 3))
                filial = Integer.Parse(cbFilial.SelectedValue.ToString.Substring(3, 3))
                If empresa <> 0 Then
                    ' "b.filial is null" keeps products that have no stock row at all, which the
                    ' outer joins return with empty b columns.
                    _condicao = _condicao & " and (b.filial is null or b.filial = " & filial & ")"
                End If
            Catch
            End Try

            ' -- PRODUTOS SEM ESTOQUE E/OU NEGATIVO
            Try
                If cbEstoqueNegativo.SelectedValue.ToString() = "N" Then
                    ' NÃO MOSTRAR PRODUTOS SEM ESTOQUE E/OU NEGATIVO
                    _condicao = _condicao & " and b.qtde > 0"
                End If
            Catch
            End Try

            ' -- ESTOQUE
            Try
                ' This block must run before the minimum-stock block, because it sets _estoque,
                ' which that filter passes to f_esto_qtde.
                If Me.cbEstoque.SelectedValue.ToString = "-2" Then
                    _condicao = _condicao & " and (b.estoque is null or b.estoque = 1) "
                    _estoque = "1"
                ElseIf Me.cbEstoque.SelectedValue.ToString <> "-1" Then
                    _condicao = _condicao & " and b.estoque = " & cbEstoque.SelectedValue.ToString
                    _estoque = cbEstoque.SelectedValue.ToString
                Else
                    _estoque = "-1"
                End If
            Catch
            End Try

            ' -- PRODUTOS COM ESTOQUE ABAIXO DO MINIMO
            Try
                ' Compares the product's minimum with f_esto_qtde for the chosen stock (or -1 for
                ' all), so it filters on the total and not on the row quantity.
                If Me.cbProdMin.SelectedValue.ToString() = "S" Then
                    ' MOSTRAR SO PRODUTOS COM ESTOQUE BAIXO
                    _condicao = _condicao & " and a.estoque_minimo > f_esto_qtde(b.empresa, -1," & "" & _estoque & "" & ", a.produto)"
                Else
                    ' TANTO FAZ
                End If
            Catch
            End Try

            ' -- FAMILIA
            Try
                If cbFamilia.SelectedValue.ToString <> "-1" Then
                    _condicao = _condicao & " and a.familia_produto = " & cbFamilia.SelectedValue.ToString
                End If
            Catch
            End Try

            ' -- GRUPO
            Try
                ' For a value made of group "12" and subgroup "3", Substring(0,4).Trim gives "12"
                ' and Substring(4,4).Trim gives "3".
                If cbGrupoProduto.SelectedValue.ToString <> "00000000" Then
                    _condicao = _condicao & " and a.grupo = '" & cbGrupoProduto.SelectedValue.ToString.Substring(0, 4).Trim & "' and a.sub_grupo = '" & cbGrupoProduto.SelectedValue.ToString.Substring(4, 4).Trim & "'"
                End If
            Catch
            End Try

            ' -- PRODUTO
            Try
                ' Text typed as part of the name takes priority over the product combo; single
                ' quotes are doubled so they stay inside the SQL literal.
                If TxtParteNome.Text.Length > 0 Then
                    _condicao = _condicao & " and upper(a.desc_produto) like('%" & TxtParteNome.Text.ToUpper.Replace("'", "''") & "%')"
                Else
                    If Me.cbProduto.SelectedValue.ToString <> "-1" Then
                        _condicao = _condicao & " and upper(a.produto) = '" & cbProduto.SelectedValue.ToString.ToUpper & "'"
                    End If
                End If
            Catch
            End Try

        End If

        ' -- TIPO DO PRODUTO
        Try
            If Me.cbTipoProduto.SelectedValue.ToString() <> "-1" Then
                _condicao = _condicao & " and a.tipo_produto = '" & cbTipoProduto.SelectedValue.ToString & "'"
            End If
        Catch
        End Try


        Try
            ' Keeps only products that have a row in admm_produto_fornecedor for the chosen
            ' supplier.
            If Me.cbFornecedor.SelectedValue.ToString() <> "-1" Then
                _condicao = _condicao & " and a.produto in (select produto from admm_produto_fornecedor where fornecedor = " & Me.cbFornecedor.SelectedValue.ToString & " and produto = a.produto and rownum = 1)"
            End If
        Catch
        End Try

        ' The (+) outer joins keep active products of the company even without stock, price or
        ' branch rows; the codigo_tabela subquery keeps one price table per product and branch,
        ' and ordering is by description, then code.
        _comando = "select a.produto, " & _
                    "a.desc_produto descricao, " & _
                    "c.nome desc_estoque,   " & _
                    "decode(e.fantasia, null, '', e.fantasia||'( '||e.empresa||'/'||e.filial||')') desc_filial,  " & _
                    "a.complemento,  " & _
                   "b.qtde," & _
                    " f_esto_qtde(b.empresa, -1," & _estoque & ", a.produto) total_em_estoque, " & _
                    "d.valor_liquido valor,  " & _
                    "a.unidade_uso, " & _
                    "a.codigo_fabricante, " & _
                    "a.estoque_minimo, " & _
                    "a.estoque_maximo, " & _
                    "F_CUST_PRECO_COMPRA( b.empresa, b.filial, a.produto) custo_compra " & _
                    "from v_enge_produto_cadastro a, esto_estoque b, esto_tipo c, cust_produto_venda d, " & _
                    "sist_empresa e " & _
                    " where a.empresa = b.empresa(+) " & _
                    " and a.produto = b.produto(+) " & _
                    " and b.estoque = c.estoque(+) " & _
                    " and b.empresa = d.empresa(+) " & _
                    " and b.filial = d.filial(+) " & _
                    " and b.produto = d.produto(+) " & _
                    " and (d.codigo_tabela is null or d.codigo_tabela = " & _
                    "( select codigo_tabela from cust_produto_venda " & _
                    " where produto = a.produto " & _
                    " and empresa   = a.empresa " & _
                    " and filial    = b.filial " & _
                    " and rownum = 1))" & _
                    " and b.empresa = e.empresa(+) " & _
                    " and b.filial = e.filial(+) " & _
                    " and a.data_inativo is null " & _
                    " and a.empresa = " & _empresa & " " & _
                    _condicao & _
                    " order by 2, 1"

        ' The adapter is rebuilt from the current session for every call and fills the shared
        ' table that the grids are bound to.
        Me.adapterEstoque = Me.SControle.SQL_CONSULTA(Sessao, _comando)
        Me.adapterEstoque.Fill(ds, "produtos_estoque")

    End Sub

    Private Sub BtConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Runs the full filtered query; the grids refresh through their binding to the refilled
        ' table.
        Preenche(True)

    End Sub

    Private Sub TxtCodigoProduto_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Try
            If TxtCodigoProduto.Text.Length > 0 Then
                ' After this assignment an empty combo Text is taken as meaning the typed code
                ' matched no product, and both controls are reset to "all".
                cbProduto.SelectedValue = Me.TxtCodigoProduto.Text

                If cbProduto.Text.Length = 0 Then
                    MessageBox.Show("Código de produto não existe.")
                    cbProduto.SelectedValue = "-1"
                    Me.TxtCodigoProduto.Text = ""
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub FormConsultaEstoque_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        '
        ' Pressionando o enter o controle do teclado passa para o proximo objeto(funciona melhor que o tab )
        '
        Dim frm As Form = CType(sender, Form)
        '
        If e.KeyCode = Keys.Enter Then SelectNextControl(frm.ActiveControl _
                                        , True, False, True, True)
        '
    End Sub

    Private Sub c1Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try

            ' Proposes a default file name, and the filter limits the dialog to .xls files.
            DialogoBox.FileName = "Rel1153.xls"
            DialogoBox.Filter = "Arquivos de Excel |*.xls"

            If DialogoBox.ShowDialog() = System.Windows.Forms.DialogResult.OK AndAlso _
                                        DialogoBox.FileName.ToString().Length > 0 Then
                Me.Cursor = Cursors.WaitCursor
                ' IncludeFixedCells writes the header captions and tree column along with the
                ' data.
                fg.SaveExcel(DialogoBox.FileName.ToString(), C1.Win.C1FlexGrid.FileFlags.IncludeFixedCells)
                Me.Cursor = Cursors.Default
                MessageBox.Show("Planilha exportada com sucesso")
            End If

        Catch
            ' The cursor is reset here as well, since a failed save skips the reset inside the If.
            Me.Cursor = Cursors.Default
            MessageBox.Show("Não foi possível exportar a planilha. Verifique se você tem permissão na pasta selecionada")
        End Try

    End Sub

End Class
