' Edits a set of product lookup tables in one shared DataSet, each shown in a C1TrueDBGrid that is
' built at run time, with a navigator bound beside it. On Load the per-table adapters get their
' SelectCommand parameters and Preenche fills ds. Relations then link grupo to sub-grupo, coleção
' to linha and tipo to tipo-estoque, so the child grids follow the current parent row, and after
' that the columns are captioned and configured. Edits stay in ds until Gravar, which flushes the
' grids, pushes each table through its adapter parent-first, renumbers new coleções and reloads
' everything through BtRefresh_Click. Closing the form offers to save when ds still holds changes.
Imports System.Windows.Forms
Imports System.Data.OracleClient


Public Class FormTabelasProduto

    ''' <summary>
    ''' Carries the database session (Sessao) that every adapter and dropdown below is built from.
    ''' It also supplies the grid factory, the panel style, number lookups, printing and report
    ''' helpers used throughout the form.
    ''' </summary>
    Public Classe As New ClasseBelvebex.ClasseBelvebex
    Dim SEngenharia As New SEngenharia.SEngenharia
    Dim SControle As New SControle.SControle
    Dim ComboBelvebex As New ComboBelvebex.ComboBelvebex
    ''' <summary>
    ''' One adapter per table, built in Load. Preenche fills ds through these same instances and
    ''' Gravar writes changes back through them, so the SelectCommand parameter values set once in
    ''' Load stay in force for every later refresh.
    ''' </summary>
    Dim adapterEngeProdutoTipo As OracleDataAdapter
    Dim adapterEngeProdutoMarca As OracleDataAdapter
    Dim adapterEngeFormato As OracleDataAdapter
    Dim adapterEngeTamanho As OracleDataAdapter
    Dim adapterEngeProdutoCor As OracleDataAdapter
    Dim adapterSistUnidade As OracleDataAdapter
    Dim adapterAdmmFamiliaProduto As OracleDataAdapter
    Dim adapterAdmmGrupoProduto As OracleDataAdapter
    Dim adapterAdmmSubGrupoProduto As OracleDataAdapter
    Dim adapterEngeColecao As OracleDataAdapter
    Dim adapterEngeLinha As OracleDataAdapter
    Dim adapterEngeProdutoTipoEstoque As OracleDataAdapter
    ''' <summary>
    ''' The grids do not exist until Load creates them with Classe.CriaGrade and adds them to the
    ''' designer panels. AtualizarGrade, the event handlers and the print buttons therefore all rely
    ''' on Load having run to the end.
    ''' </summary>
    Dim c1TDBGridEngeProdutoTipo As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Dim c1TDBGridEngeProdutoMarca As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Dim c1TDBGridEngeFormato As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Dim c1TDBGridEngeTamanho As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Dim c1TDBGridEngeProdutoCor As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Dim c1TDBGridSistUnidade As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Dim c1TDBGridAdmmFamiliaProduto As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Dim c1TDBGridAdmmGrupoProduto As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Dim c1TDBGridAdmmSubGrupoProduto As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Dim c1TDBGridEngeColecao As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Dim c1TDBGridEngeLinha As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Dim c1TDBGridEngeProdutoTipoEstoque As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    ''' <summary>
    ''' Shared by every grid, navigator, relation and adapter. Table names such as "admm_grupo" are
    ''' the keys used everywhere, and ds.Tables returns Nothing for a name that was never filled, so
    ''' the step that uses it then throws.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Dropdowns built in Load and attached to grid columns, where they offer the choices for those
    ''' columns.
    ''' </summary>
    Dim ComboContaContabil As C1.Win.C1TrueDBGrid.C1TrueDBDropdown
    Dim ComboContaContabilSubGrupo As C1.Win.C1TrueDBGrid.C1TrueDBDropdown
    Dim ComboEstoEstoque As C1.Win.C1TrueDBGrid.C1TrueDBDropdown
    Dim ComboMarcaAssociada As C1.Win.C1TrueDBGrid.C1TrueDBDropdown
    ''' <summary>
    ''' Scratch reference to split 0's display columns of whichever grid is being set up. Each block
    ''' in Load reassigns it before setting widths or visibility; skipping that would change the
    ''' previous grid's columns.
    ''' </summary>
    Dim Cols As C1.Win.C1TrueDBGrid.C1DisplayColumnCollection
    ''' <summary>
    ''' Read once in Load and then passed to the conta contábil dropdown, the grid printing and the
    ''' report parameters. They are not read again later.
    ''' </summary>
    Dim _empresa, _filial As Integer
    ''' <summary>
    ''' Style selector handed to CriaGrade and EstiloPainel when the grids and the panel are styled.
    ''' </summary>
    Public MeuEstilo As Decimal = 1

    ''' <summary>
    ''' Placeholder code for new coleção rows. The OnAddNew handler writes the current value and
    ''' then decrements it, giving -1, -2, -3 and so on. Gravar treats any codigo below 1 as unsaved
    ''' and swaps in a real number. The value is never reset, so after a save new rows continue at
    ''' -3 and below, which is still under 1.
    ''' </summary>
    Private sequenciaColecao As Decimal = -1
    Dim tituloPrograma As String = ""

    Private Sub VerificaGravacao()
        Dim resposta As System.Windows.Forms.DialogResult = Windows.Forms.DialogResult.No
        Dim dr As DataSet = Nothing
        ' Pushes any cell still being edited into ds first. Otherwise an edit the user has not yet
        ' left would be missing from GetChanges, and the save prompt would be skipped.
        AtualizarGrade()
        Try
            ' GetChanges returns Nothing when no row in any table is added, modified or deleted,
            ' so an unchanged form closes without asking anything.
            dr = ds.GetChanges
            If dr IsNot Nothing Then
                resposta = MessageBox.Show("Deseja gravar antes de sair? ", "Salvar Cadastro", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If resposta = DialogResult.Yes Then
                    ' An exception thrown by Gravar lands in the Catch below and is only
                    ' displayed. The form closes anyway.
                    Gravar()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "ERRO: ", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Order matters here. The session must be set before the adapters and dropdowns that take
    ''' Classe.Sessao. The tables exist only after Preenche, and the relations need both of their
    ''' tables. Grids are bound only after the relations that serve as their data members have been
    ''' added.
    ''' </summary>
    Private Sub FormTabelasProduto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Classe.Sessao = BelvebexConecta.Sessao()
        _empresa = BelvebexConecta.CodigoEmpresa
        _filial = BelvebexConecta.CodigoFilial

        tituloPrograma = Belvebex.DescricaoPrograma
        Me.Text = tituloPrograma
        ' ========================================================
        'CRIAÇÃO DOS CONTROLES
        'TIPO DE PRODUTO
        c1TDBGridEngeProdutoTipo = Classe.CriaGrade(MeuEstilo)

        ' Each panel receives its own grid. They all share the MeuEstilo style, and the panel code
        ' is the only link between a grid and its tab.
        c1PainelGradeTipoProduto.Controls.Add(c1TDBGridEngeProdutoTipo)
        'MARCA
        c1TDBGridEngeProdutoMarca = Classe.CriaGrade(MeuEstilo)
        c1PainelGradeMarcaProduto.Controls.Add(c1TDBGridEngeProdutoMarca)
        'FORMATO
        c1TDBGridEngeFormato = Classe.CriaGrade(MeuEstilo)
        c1PainelGradeFormato.Controls.Add(c1TDBGridEngeFormato)
        'TAMANHO
        c1TDBGridEngeTamanho = Classe.CriaGrade(MeuEstilo)
        c1PainelGradeTamanho.Controls.Add(c1TDBGridEngeTamanho)
        'UNIDADE
        c1TDBGridSistUnidade = Classe.CriaGrade(MeuEstilo)
        c1PainelGradeSistUnidade.Controls.Add(c1TDBGridSistUnidade)
        'COR
        c1TDBGridEngeProdutoCor = Classe.CriaGrade(MeuEstilo)
        c1PainelGradeCor.Controls.Add(c1TDBGridEngeProdutoCor)
        'FAMÍLIA
        c1TDBGridAdmmFamiliaProduto = Classe.CriaGrade(MeuEstilo)
        c1PainelGradeFamilia.Controls.Add(c1TDBGridAdmmFamiliaProduto)
        'GRUPO
        c1TDBGridAdmmGrupoProduto = Classe.CriaGrade(MeuEstilo)
        c1painelGradeGrupo.Controls.Add(c1TDBGridAdmmGrupoProduto)
        'SUBGRUPO
        c1TDBGridAdmmSubGrupoProduto = Classe.CriaGrade(MeuEstilo)
        c1painelGradeSubGrupo.Controls.Add(c1TDBGridAdmmSubGrupoProduto)

        ' LINHAS E COLUNAS DO PRODUTO
        'COLEÇÃO
        c1TDBGridEngeColecao = Classe.CriaGrade(MeuEstilo)
        c1painelGradeColecao.Controls.Add(c1TDBGridEngeColecao)
        'LINHA
        c1TDBGridEngeLinha = Classe.CriaGrade(MeuEstilo)
        c1painelGradeLinha.Controls.Add(c1TDBGridEngeLinha)
        'TIPO DE PRODUTO X TIPO DE ESTOQUE
        c1TDBGridEngeProdutoTipoEstoque = Classe.CriaGrade(MeuEstilo)
        c1PainelGradeTipoXEstoque.Controls.Add(c1TDBGridEngeProdutoTipoEstoque)
        'PAINEIS
        c1PainelTipoProduto.VisualStyle = Classe.EstiloPainel(MeuEstilo)

        '--------------------------------------------------------------------------------------------------
        'DECLARAÇÃO DAS VARIÁVEIS GLOBAIS, PAINÉIS E ETC.
        ' ====================================================
        adapterEngeProdutoTipo = SEngenharia.ENGE_PRODUTO_TIPO(Classe.Sessao)
        ' Each adapter's SelectCommand parameters are set once, before the first Fill. The filter
        ' parameters receive DBNull.Value, and the tables that carry empresa receive
        ' CodigoEmpresa. Every later Fill reuses these same values.
        adapterEngeProdutoTipo.SelectCommand.Parameters.Item(":codigo").Value = DBNull.Value
        adapterEngeProdutoMarca = SEngenharia.ENGE_PRODUTO_MARCA(Classe.Sessao)
        adapterEngeProdutoMarca.SelectCommand.Parameters.Item(":empresa").Value = BelvebexConecta.CodigoEmpresa
        adapterEngeProdutoMarca.SelectCommand.Parameters.Item(":codigo").Value = DBNull.Value
        adapterEngeFormato = SEngenharia.ENGE_FORMATO(Classe.Sessao)
        adapterEngeFormato.SelectCommand.Parameters.Item(":codigo").Value = DBNull.Value
        adapterEngeTamanho = SEngenharia.ENGE_TAMANHO(Classe.Sessao)
        adapterEngeTamanho.SelectCommand.Parameters.Item(":codigo").Value = DBNull.Value
        adapterSistUnidade = SControle.SIST_UNIDADE(Classe.Sessao)
        adapterSistUnidade.SelectCommand.Parameters.Item(":unidade").Value = DBNull.Value
        adapterEngeProdutoCor = SEngenharia.ENGE_PRODUTO_COR(Classe.Sessao)
        adapterEngeProdutoCor.SelectCommand.Parameters.Item(":empresa").Value = BelvebexConecta.CodigoEmpresa
        adapterEngeProdutoCor.SelectCommand.Parameters.Item(":cor").Value = DBNull.Value
        adapterAdmmFamiliaProduto = SEngenharia.ADMM_FAMILIA_PRODUTO(Classe.Sessao)
        adapterAdmmFamiliaProduto.SelectCommand.Parameters.Item(":empresa").Value = BelvebexConecta.CodigoEmpresa
        adapterAdmmFamiliaProduto.SelectCommand.Parameters.Item(":codigo").Value = DBNull.Value
        adapterAdmmGrupoProduto = SEngenharia.ADMM_GRUPO_PRODUTO(Classe.Sessao)
        adapterAdmmGrupoProduto.SelectCommand.Parameters.Item(":empresa").Value = BelvebexConecta.CodigoEmpresa
        adapterAdmmGrupoProduto.SelectCommand.Parameters.Item(":codigo").Value = DBNull.Value
        adapterAdmmSubGrupoProduto = SEngenharia.ADMM_SUB_GRUPO_PRODUTO(Classe.Sessao)
        adapterAdmmSubGrupoProduto.SelectCommand.Parameters.Item(":empresa").Value = BelvebexConecta.CodigoEmpresa
        adapterAdmmSubGrupoProduto.SelectCommand.Parameters.Item(":grupo").Value = DBNull.Value
        adapterAdmmSubGrupoProduto.SelectCommand.Parameters.Item(":sub_grupo").Value = DBNull.Value
        adapterEngeColecao = SEngenharia.ENGE_COLECAO(Classe.Sessao)
        adapterEngeColecao.SelectCommand.Parameters.Item(":codigo").Value = DBNull.Value
        adapterEngeLinha = SEngenharia.ENGE_LINHA(Classe.Sessao)
        adapterEngeLinha.SelectCommand.Parameters.Item(":colecao").Value = DBNull.Value
        adapterEngeLinha.SelectCommand.Parameters.Item(":linha").Value = DBNull.Value
        adapterEngeProdutoTipoEstoque = SEngenharia.ENGE_PRODUTO_TIPO_ESTOQUE(Classe.Sessao)
        adapterEngeProdutoTipoEstoque.SelectCommand.Parameters.Item(":tipo").Value = DBNull.Value
        '--------------------------------------------------------------------------------------------------
        Preenche()

        Try
            ' Relations.Add with two columns also creates a unique constraint on admm_grupo.codigo
            ' and a foreign key on admm_sub_grupo.grupo. A duplicate grupo codigo, a sub-grupo
            ' whose grupo is missing, or a table that was never filled makes this call throw, and
            ' the message below is shown.
            ds.Relations.Add("Grupos", ds.Tables("admm_grupo").Columns("codigo"), ds.Tables("admm_sub_grupo").Columns("grupo"))
        Catch ex As Exception
            MessageBox.Show("Não foi possível relacionar a tabela de grupo com sub-grupo. Por favor, contacte a Belvebex. " & ex.ToString)
        End Try

        Try
            ' Creates the same kind of constraints for coleção and linha. The foreign key's
            ' default Cascade update rule is what lets Gravar renumber a new coleção and have its
            ' linha rows take the new code.
            ds.Relations.Add("ColecaoXLinha", ds.Tables("enge_colecao").Columns("codigo"), ds.Tables("enge_linha").Columns("colecao"))
        Catch ex As Exception
            MessageBox.Show("Não foi possível relacionar a tabela de coleção e linha. Por favor, contacte a Belvebex. " & ex.ToString)
        End Try

        Try
            ' Links each tipo de produto to its tipo-estoque rows. The tipo-estoque grid is bound
            ' through this relation name further down.
            ds.Relations.Add("TipoXEstoque", ds.Tables("enge_produto_tipo").Columns("codigo"), ds.Tables("enge_produto_tipo_estoque").Columns("tipo"))
        Catch ex As Exception
            MessageBox.Show("Não foi possível relacionar a tabela de tipo de produto e tipo do estoque. Por favor, contacte a Belvebex. " & ex.ToString)
        End Try

        'OS TRECHOS ABAIXO SERVEM EXCLUSIVAMENTE PARA AS TABELAS QUE TÊM A COLUNA DE CÓDIGO COMO PRIMORDIAL. 
        AddHandler c1TDBGridEngeProdutoMarca.OnAddNew, AddressOf c1TDBGridEngeProdutoMarca_OnAddNew
        AddHandler c1TDBGridEngeProdutoCor.OnAddNew, AddressOf c1TDBGridEngeProdutoCor_OnAddNew

        AddHandler c1TDBGridAdmmFamiliaProduto.OnAddNew, AddressOf c1TDBGridAdmmFamiliaProduto_OnAddNew
        AddHandler c1TDBGridAdmmFamiliaProduto.AfterColEdit, AddressOf c1TDBGridAdmmFamiliaProduto_AfterColEdit
        AddHandler c1TDBGridAdmmGrupoProduto.OnAddNew, AddressOf c1TDBGridAdmmGrupoProduto_OnAddNew
        AddHandler c1TDBGridAdmmGrupoProduto.AfterColEdit, AddressOf c1TDBGridAdmmGrupoProduto_AfterColEdit

        AddHandler c1TDBGridAdmmSubGrupoProduto.OnAddNew, AddressOf c1TDBGridAdmmSubGrupoProduto_OnAddNew
        AddHandler c1TDBGridAdmmSubGrupoProduto.AfterColEdit, AddressOf c1TDBGridAdmmSubGrupoProduto_AfterColEdit

        ' Raised by the cell buttons of the grupo grid. The handler runs the barcode logic without
        ' checking which column's button was pressed.
        AddHandler c1TDBGridAdmmGrupoProduto.ButtonClick, AddressOf c1TDBGridAdmmGrupoProduto_ButtonClick


        AddHandler c1TDBGridEngeColecao.OnAddNew, AddressOf c1TDBGridEngeColecao_OnAddNew
        ' Checks the length of the sub-grupo code before the value is written to the row. The
        ' column's MaxLength of 3, set further down, backs the same rule inside the DataTable.
        AddHandler c1TDBGridAdmmSubGrupoProduto.BeforeColUpdate, AddressOf c1TDBGridAdmmSubGrupoProduto_BeforeColUpdate

        'TIPO DE PRODUTO
        '================================================================================
        c1TDBGridEngeProdutoTipo.SetDataBinding(ds, "enge_produto_tipo")
        ' The grid and the navigator are bound to the same DataSet and member, so they share one
        ' position: moving in either one moves the other.
        NavEnge_produto_tipo.SetDataBinding(ds, "enge_produto_tipo")
        c1TDBGridEngeProdutoTipo.Columns("codigo").Caption = "Código"
        c1TDBGridEngeProdutoTipo.Columns("descricao").Caption = "Descrição"
        Cols = c1TDBGridEngeProdutoTipo.Splits(0).DisplayColumns
        c1TDBGridEngeProdutoTipo.ExtendRightColumn = True
        Cols("codigo").Width = 80
        Cols("descricao").Width = 250
        'MARCA DO PRODUTO
        '=========================================================================
        ' DADOS DA MARCA DO PRODUTO
        '=========================================================================
        c1TDBGridEngeProdutoMarca.SetDataBinding(ds, "enge_produto_marca")
        NavEnge_produto_marca.SetDataBinding(ds, "enge_produto_marca")
        c1TDBGridEngeProdutoMarca.Columns("codigo").Caption = "Código"
        c1TDBGridEngeProdutoMarca.Columns("descricao").Caption = "Descrição"
        c1TDBGridEngeProdutoMarca.Columns("marca_associada").Caption = "Marca associada"

        Cols = c1TDBGridEngeProdutoMarca.Splits(0).DisplayColumns
        c1TDBGridEngeProdutoMarca.ExtendRightColumn = True
        Cols("codigo").Width = 80
        Cols("descricao").Width = 250
        Cols("marca_associada").Width = 250
        ' The codigo column is read-only in the grid.
        Cols("codigo").Locked = True

        ' The empresa column stays in the row but is hidden. c1TDBGridEngeProdutoMarca_OnAddNew
        ' fills it at column 0 for each new row.
        Cols("empresa").Visible = False
        ' The marca dropdown fills marca_associada. With Translate the cell shows the dropdown's
        ' display text rather than the stored key. AutoComplete completes the entry while the user
        ' types, and ButtonAlways keeps the drop button visible.
        ComboMarcaAssociada = ComboBelvebex.DropDownMarca(Classe.Sessao, BelvebexConecta.MeuEstilo, BelvebexConecta.CodigoEmpresa, Me)

        c1TDBGridEngeProdutoMarca.Columns("marca_associada").DropDown = ComboMarcaAssociada
        c1TDBGridEngeProdutoMarca.Columns("marca_associada").ValueItems.Translate = True
        c1TDBGridEngeProdutoMarca.Splits(0).DisplayColumns("marca_associada").ButtonAlways = True
        c1TDBGridEngeProdutoMarca.Splits(0).DisplayColumns("marca_associada").AutoComplete = True

        Cols("marca_associada").Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near
        Cols("marca_associada").HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near

        '================================================================================
        ' DADOS DO FORMATO DO PRODUTO
        '=========================================================================

        c1TDBGridEngeFormato.SetDataBinding(ds, "enge_formato")
        NavEnge_formato.SetDataBinding(ds, "enge_formato")
        c1TDBGridEngeFormato.Columns("codigo").Caption = "Código"
        c1TDBGridEngeFormato.Columns("nome").Caption = "Descrição"
        c1TDBGridEngeFormato.Columns("pecas_caixa").Caption = "Peças/Caixa"
        c1TDBGridEngeFormato.Columns("m2_caixas").Caption = "M2/Caixas"
        c1TDBGridEngeFormato.Columns("peso_bruto").Caption = "Peso Bruto"
        c1TDBGridEngeFormato.Columns("peso_liquido").Caption = "Peso Líquido"
        c1TDBGridEngeFormato.Columns("caixa_palet").Caption = "Caixas/Palet"
        c1TDBGridEngeFormato.Columns("kg_m2").Caption = "Kg/M2"

        Cols = c1TDBGridEngeFormato.Splits(0).DisplayColumns
        Cols("codigo").Width = 100
        Cols("nome").Width = 250
        Cols("pecas_caixa").Width = 100
        Cols("m2_caixas").Width = 100
        Cols("peso_bruto").Width = 100
        Cols("peso_liquido").Width = 100
        Cols("caixa_palet").Width = 100
        Cols("kg_m2").Width = 100
        ' The formato codigo cannot be edited in the grid.
        Cols("codigo").Locked = True
        '================================================================================
        ' DADOS DO TAMANHO DO PRODUTO
        '=========================================================================

        c1TDBGridEngeTamanho.SetDataBinding(ds, "enge_tamanho")
        NavEnge_Tamanho.SetDataBinding(ds, "enge_tamanho")
        c1TDBGridEngeTamanho.Columns("codigo").Caption = "Código"
        c1TDBGridEngeTamanho.Columns("descricao").Caption = "Descrição"
        Cols = c1TDBGridEngeTamanho.Splits(0).DisplayColumns
        c1TDBGridEngeTamanho.ExtendRightColumn = True
        Cols("codigo").Width = 80
        Cols("descricao").Width = 250
        '================================================================================
        ' DADOS DA UNIDADE DO PRODUTO
        '=========================================================================

        c1TDBGridSistUnidade.SetDataBinding(ds, "sist_unidade")
        NavSist_unidade.SetDataBinding(ds, "sist_unidade")
        c1TDBGridSistUnidade.Columns("unidade").Caption = "Unidade"
        c1TDBGridSistUnidade.Columns("nome").Caption = "Descrição"
        Cols = c1TDBGridSistUnidade.Splits(0).DisplayColumns
        c1TDBGridSistUnidade.ExtendRightColumn = True
        Cols("unidade").Width = 80
        Cols("nome").Width = 250
        '================================================================================
        ' DADOS DA COR DO PRODUTO
        '=========================================================================

        c1TDBGridEngeProdutoCor.SetDataBinding(ds, "enge_produto_cor")
        NavEnge_produto_cor.SetDataBinding(ds, "enge_produto_cor")
        c1TDBGridEngeProdutoCor.Columns("cor").Caption = "Código"
        c1TDBGridEngeProdutoCor.Columns("descricao").Caption = "Descrição"
        c1TDBGridEngeProdutoCor.Columns("ativo").Caption = "Ativo"
        Cols = c1TDBGridEngeProdutoCor.Splits(0).DisplayColumns
        c1TDBGridEngeProdutoCor.ExtendRightColumn = True
        Cols("cor").Width = 80
        Cols("descricao").Width = 250
        Cols("ativo").Width = 100

        ' As with marca, the empresa column is hidden and is filled by the OnAddNew handler.
        Cols("empresa").Visible = False
        Dim combogrupos As C1.Win.C1TrueDBGrid.ValueItems
        ' The ativo column stores "N" or "S". These ValueItems show the codes as Não or Sim in a
        ' combo and store the code back. Values.Clear runs first so the two items are never added
        ' twice. The same pattern is repeated below for grupo and sub-grupo.
        combogrupos = c1TDBGridEngeProdutoCor.Columns("ativo").ValueItems
        combogrupos.Presentation = C1.Win.C1TrueDBGrid.PresentationEnum.ComboBox
        combogrupos.Values.Clear()
        combogrupos.Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("N", "Não"))
        combogrupos.Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("S", "Sim"))
        combogrupos.Translate = True
        c1TDBGridEngeProdutoCor.Splits(0).DisplayColumns("ativo").ButtonAlways = True

        '================================================================================
        ' DADOS DA FAMÍLIA 
        '=========================================================================


        c1TDBGridAdmmFamiliaProduto.SetDataBinding(ds, "admm_familia_produto")
        NavAdmm_familia_produto.SetDataBinding(ds, "admm_familia_produto")
        c1TDBGridAdmmFamiliaProduto.Columns("codigo").Caption = "Código"
        c1TDBGridAdmmFamiliaProduto.Columns("nome").Caption = "Descrição"
        c1TDBGridAdmmFamiliaProduto.Columns("codigo_barras").Caption = "Código Barras"
        c1TDBGridAdmmFamiliaProduto.Columns("conta_contabil").Caption = "Conta Contábil"
        c1TDBGridAdmmFamiliaProduto.Columns("pontos_fidelidade").Caption = "Pontos fidelidade"

        Cols = c1TDBGridAdmmFamiliaProduto.Splits(0).DisplayColumns
        c1TDBGridAdmmFamiliaProduto.ExtendRightColumn = True
        Cols("codigo").Width = 80
        Cols("nome").Width = 400
        Cols("codigo_barras").Width = 100
        Cols("conta_contabil").Width = 400
        Cols("pontos_fidelidade").Width = 100

        Cols("empresa").Visible = False
        ' codigo_pai stays in the table and is saved with it, but it is hidden in the grid.
        Cols("codigo_pai").Visible = False

        Cols("conta_contabil").Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near
        Cols("conta_contabil").HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near

        ' Dropdown of contas contábeis for the empresa read at load, shown with translated text.
        ComboContaContabil = ComboBelvebex.DropDownContaContabil(Classe.Sessao, BelvebexConecta.MeuEstilo, _empresa, Me)
        c1TDBGridAdmmFamiliaProduto.Columns("conta_contabil").DropDown = ComboContaContabil
        c1TDBGridAdmmFamiliaProduto.Columns("conta_contabil").ValueItems.Translate = True
        c1TDBGridAdmmFamiliaProduto.Splits(0).DisplayColumns("conta_contabil").ButtonAlways = True
        c1TDBGridAdmmFamiliaProduto.Splits(0).DisplayColumns("conta_contabil").AutoComplete = True

        '================================================================================
        ' DADOS DO GRUPO DO PRODUTO
        '=========================================================================

        c1TDBGridAdmmGrupoProduto.SetDataBinding(ds, "admm_grupo")
        NavAdmmGrupo.SetDataBinding(ds, "admm_grupo")
        c1TDBGridAdmmGrupoProduto.Columns("codigo").Caption = "Código"
        c1TDBGridAdmmGrupoProduto.Columns("nome").Caption = "Descrição"
        c1TDBGridAdmmGrupoProduto.Columns("codigo_barra").Caption = "Código Barras"
        c1TDBGridAdmmGrupoProduto.Columns("descricao_tabela_preco").Caption = "Descrição para a tabela de preço"
        c1TDBGridAdmmGrupoProduto.Columns("gerar_codigo").Caption = "Gerar Código Barras"

        c1TDBGridAdmmGrupoProduto.Columns("ativo").Caption = "Ativo"

        Cols = c1TDBGridAdmmGrupoProduto.Splits(0).DisplayColumns
        c1TDBGridAdmmGrupoProduto.ExtendRightColumn = True
        Cols("codigo").Width = 80
        Cols("nome").Width = 300
        Cols("codigo_barra").Width = 100
        Cols("descricao_tabela_preco").Width = 200
        Cols("empresa").Visible = False

        Cols("ativo").Width = 100
        Cols("gerar_codigo").Width = 250
        combogrupos = c1TDBGridAdmmGrupoProduto.Columns("ativo").ValueItems
        combogrupos.Presentation = C1.Win.C1TrueDBGrid.PresentationEnum.ComboBox
        combogrupos.Values.Clear()
        combogrupos.Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("N", "Não"))
        combogrupos.Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("S", "Sim"))
        combogrupos.Translate = True
        c1TDBGridAdmmGrupoProduto.Splits(0).DisplayColumns("ativo").ButtonAlways = True
        ' gerar_codigo is shown as a button whose face carries the cell text (ButtonText). A click
        ' reaches c1TDBGridAdmmGrupoProduto_ButtonClick.
        c1TDBGridAdmmGrupoProduto.Splits(0).DisplayColumns("gerar_codigo").Button = True
        c1TDBGridAdmmGrupoProduto.Splits(0).DisplayColumns("gerar_codigo").ButtonText = True
        c1TDBGridAdmmGrupoProduto.Splits(0).DisplayColumns("gerar_codigo").ButtonAlways = True
        c1TDBGridAdmmGrupoProduto.Splits(0).DisplayColumns("gerar_codigo").Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
        Cols("gerar_codigo").HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
        '================================================================================
        ' DADOS DO SUBGRUPO DO PRODUTO
        '=========================================================================
        ds.Tables("admm_sub_grupo").Columns("Sub_grupo").MaxLength = 3
        ' Bound through the "Grupos" relation from admm_grupo, so the grid lists only the
        ' sub-grupos of the grupo that is current in the grupo grid. A row added here gets its
        ' grupo value from that parent row.
        c1TDBGridAdmmSubGrupoProduto.SetDataBinding(ds, "admm_grupo.grupos")
        NavSubGrupo.SetDataBinding(ds, "admm_grupo.grupos")

        c1TDBGridAdmmSubGrupoProduto.Columns("Sub_grupo").Caption = "Sub Grupo"
        c1TDBGridAdmmSubGrupoProduto.Columns("nome").Caption = "Descrição"
        c1TDBGridAdmmSubGrupoProduto.Columns("permite_desconto").Caption = "Permite Desconto"
        c1TDBGridAdmmSubGrupoProduto.Columns("conta_contabil").Caption = "Conta Contábil"
        c1TDBGridAdmmSubGrupoProduto.Columns("ativo").Caption = "Ativo"
        Cols = c1TDBGridAdmmSubGrupoProduto.Splits(0).DisplayColumns
        c1TDBGridAdmmSubGrupoProduto.ExtendRightColumn = True
        Cols("sub_grupo").Width = 80
        Cols("nome").Width = 300
        Cols("conta_contabil").Width = 200
        Cols("ativo").Width = 100
        Cols("empresa").Visible = False
        ' grupo is hidden because the relation already supplies it.
        Cols("grupo").Visible = False
        Cols("conta_contabil").Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near
        Cols("conta_contabil").HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near

        combogrupos = c1TDBGridAdmmSubGrupoProduto.Columns("ativo").ValueItems
        combogrupos.Presentation = C1.Win.C1TrueDBGrid.PresentationEnum.ComboBox
        combogrupos.Values.Clear()
        combogrupos.Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("N", "Não"))
        combogrupos.Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("S", "Sim"))
        combogrupos.Translate = True
        c1TDBGridAdmmSubGrupoProduto.Splits(0).DisplayColumns("ativo").ButtonAlways = True

        combogrupos = c1TDBGridAdmmSubGrupoProduto.Columns("permite_desconto").ValueItems
        combogrupos.Presentation = C1.Win.C1TrueDBGrid.PresentationEnum.ComboBox
        combogrupos.Values.Clear()
        combogrupos.Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("N", "Não"))
        combogrupos.Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("S", "Sim"))
        combogrupos.Translate = True
        c1TDBGridAdmmSubGrupoProduto.Splits(0).DisplayColumns("permite_desconto").ButtonAlways = True

        ComboContaContabilSubGrupo = ComboBelvebex.DropDownContaContabil(Classe.Sessao, BelvebexConecta.MeuEstilo, _empresa, Me)
        c1TDBGridAdmmSubGrupoProduto.Columns("conta_contabil").DropDown = ComboContaContabil
        c1TDBGridAdmmSubGrupoProduto.Columns("conta_contabil").ValueItems.Translate = True
        c1TDBGridAdmmSubGrupoProduto.Splits(0).DisplayColumns("conta_contabil").ButtonAlways = True
        c1TDBGridAdmmSubGrupoProduto.Splits(0).DisplayColumns("conta_contabil").AutoComplete = True
        '================================================================================
        ' DADOS DA COLEÇÃO DO PRODUTO
        '=========================================================================

        c1TDBGridEngeColecao.SetDataBinding(ds, "enge_colecao")
        NavEnge_colecao.SetDataBinding(ds, "enge_colecao")
        c1TDBGridEngeColecao.Columns("codigo").Caption = "Código"
        c1TDBGridEngeColecao.Columns("nome").Caption = "Descrição"
        Cols = c1TDBGridEngeColecao.Splits(0).DisplayColumns
        c1TDBGridEngeColecao.ExtendRightColumn = True
        Cols("codigo").Width = 80
        Cols("nome").Width = 300

        '================================================================================
        ' DADOS DA LINHA DO PRODUTO
        '=========================================================================

        c1TDBGridEngeLinha.SetDataBinding(ds, "enge_colecao.ColecaoXLinha")
        NavEnge_Linha.SetDataBinding(ds, "enge_colecao.ColecaoXLinha")
        c1TDBGridEngeLinha.Columns("linha").Caption = "Linha"
        c1TDBGridEngeLinha.Columns("descricao").Caption = "Descrição"
        Cols = c1TDBGridEngeLinha.Splits(0).DisplayColumns


        c1TDBGridEngeLinha.ExtendRightColumn = True
        Cols("linha").Width = 80
        Cols("descricao").Width = 300
        ' colecao is hidden because the relation supplies it.
        Cols("colecao").Visible = False
        '================================================================================
        ' DADOS DA TIPO DE PRODUTO X TIPO DE ESTOQUE 
        '=========================================================================

        c1TDBGridEngeProdutoTipoEstoque.SetDataBinding(ds, "enge_produto_tipo.TipoXEstoque")
        NavEngeTipoProdutoXEstoque.SetDataBinding(ds, "enge_produto_tipo.TipoXEstoque")
        c1TDBGridEngeProdutoTipoEstoque.Columns("estoque").Caption = "Estoque"
        Cols = c1TDBGridEngeProdutoTipoEstoque.Splits(0).DisplayColumns
        c1TDBGridEngeProdutoTipoEstoque.ExtendRightColumn = True
        Cols("tipo").Width = 80
        Cols("estoque").Width = 300
        Cols("tipo").Visible = False
        ' estoque_old stays in the table but is hidden from the user.
        Cols("estoque_old").Visible = False
        ' The tipo-estoque dropdown fills the estoque column and shows translated text instead of
        ' the stored key.
        ComboEstoEstoque = ComboBelvebex.DropDownTipoEstoque(Classe.Sessao, BelvebexConecta.MeuEstilo, BelvebexConecta.CodigoEmpresa, Me)
        c1TDBGridEngeProdutoTipoEstoque.Columns("estoque").DropDown = ComboEstoEstoque
        c1TDBGridEngeProdutoTipoEstoque.Columns("estoque").ValueItems.Translate = True
        c1TDBGridEngeProdutoTipoEstoque.Splits(0).DisplayColumns("estoque").ButtonAlways = True
        c1TDBGridEngeProdutoTipoEstoque.Splits(0).DisplayColumns("estoque").AutoComplete = True
        Cols("estoque").Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near
        Cols("estoque").HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near
    End Sub
    ''' <summary>
    ''' Only column index 2 is checked. For example, "ABCD" has length 4, so the message appears and
    ''' Cancel keeps the old value from being written. "ABC" passes. Any error raised during the
    ''' check is silently swallowed by the empty Catch.
    ''' </summary>
    Private Sub c1TDBGridAdmmSubGrupoProduto_BeforeColUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.BeforeColUpdateEventArgs)
        Select Case e.ColIndex
            Case 2
                Try
                    If c1TDBGridAdmmSubGrupoProduto.Columns(e.ColIndex).Text.ToString.Length > 3 Then
                        MessageBox.Show("O limite máximo para o código do sub-grupo é de 3 caracteres")
                        e.Cancel = True
                    End If
                Catch
                End Try
        End Select

    End Sub
    ''' <summary>
    ''' Handles the refresh buttons and BtSalvarTipoProtecao, and Gravar also calls it after saving.
    ''' It clears every table and refills them all, so unsaved edits are dropped without any prompt.
    ''' </summary>
    Private Sub BtRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtRefreshSistUnidade.Click, BtRefreshCor.Click, BtRefreshGrupo.Click, BtRefreshFormato.Click, BtRefreshColecao.Click, BtRefreshTamanho.Click, BtRefreshMarca.Click, BtRefreshFamilia.Click, BtSalvarTipoProtecao.Click
        ' Child tables are cleared before their parents. With the foreign keys from Load in place,
        ' clearing a parent that still has child rows would throw.
        ds.Tables("enge_produto_tipo_estoque").Clear()
        ds.Tables("enge_produto_tipo").Clear()
        ds.Tables("enge_produto_marca").Clear()
        ds.Tables("enge_formato").Clear()
        ds.Tables("enge_tamanho").Clear()
        ds.Tables("enge_produto_cor").Clear()
        ds.Tables("sist_unidade").Clear()
        ds.Tables("admm_familia_produto").Clear()
        ds.Tables("admm_sub_grupo").Clear()
        ds.Tables("admm_grupo").Clear()
        ds.Tables("enge_linha").Clear()
        ds.Tables("enge_colecao").Clear()
        ' Refills the now-empty tables. Because they were cleared first, Fill cannot add
        ' duplicates of rows already loaded.
        Preenche()
    End Sub

    Private Sub BtGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtGravarSistUnidade.Click, BtGravarCor.Click, BtGravarFormato.Click, btSalvarTipoProduto.Click, BtGravarMarca.Click, BtGravarFamilia.Click, BtGravarTamanho.Click, BtGravarColecao.Click, BtGravarGrupo.Click
        Try
            Dim resposta As System.Windows.Forms.DialogResult = Windows.Forms.DialogResult.No
            ' Button2 (No) is the default, so pressing Enter does not start a save.
            resposta = MessageBox.Show("Deseja gravar?", "Salvar Cadastro", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If resposta = DialogResult.Yes Then
                AtualizarGrade()
                Gravar()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "ERRO: ", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' UpdateData commits each grid's pending cell edit into ds. Gravar and VerificaGravacao depend
    ''' on this so that the last typed value is saved or counted. All twelve grids are covered.
    ''' </summary>
    Private Sub AtualizarGrade()
        c1TDBGridEngeProdutoTipo.UpdateData()
        c1TDBGridEngeProdutoTipoEstoque.UpdateData()
        c1TDBGridEngeProdutoMarca.UpdateData()
        c1TDBGridEngeFormato.UpdateData()
        c1TDBGridEngeTamanho.UpdateData()
        c1TDBGridEngeProdutoCor.UpdateData()
        c1TDBGridSistUnidade.UpdateData()
        c1TDBGridAdmmFamiliaProduto.UpdateData()
        c1TDBGridAdmmGrupoProduto.UpdateData()
        c1TDBGridAdmmSubGrupoProduto.UpdateData()
        c1TDBGridEngeColecao.UpdateData()
        c1TDBGridEngeLinha.UpdateData()

    End Sub
    ''' <summary>
    ''' Saves table by table, with parents before their children: tipo before tipo-estoque, grupo
    ''' before sub-grupo, coleção before linha. An exception from any Update stops the method.
    ''' Tables already written stay written, and the exception reaches the caller's Catch.
    ''' </summary>
    Private Sub Gravar()

        adapterEngeProdutoTipo.Update(ds.Tables("enge_produto_tipo"))
        ' AcceptChanges marks the saved rows as unchanged, so GetChanges and later updates no
        ' longer see them.
        ds.Tables("enge_produto_tipo").AcceptChanges()
        adapterEngeProdutoTipoEstoque.Update(ds.Tables("enge_produto_tipo_estoque"))
        ds.Tables("enge_produto_tipo_estoque").AcceptChanges()

        adapterEngeProdutoMarca.Update(ds.Tables("enge_produto_marca"))
        ds.Tables("enge_produto_marca").AcceptChanges()
        adapterEngeFormato.Update(ds.Tables("enge_formato"))
        ds.Tables("enge_formato").AcceptChanges()
        adapterEngeTamanho.Update(ds.Tables("enge_tamanho"))
        ds.Tables("enge_tamanho").AcceptChanges()
        adapterEngeProdutoCor.Update(ds.Tables("enge_produto_cor"))
        ds.Tables("enge_produto_cor").AcceptChanges()
        adapterSistUnidade.Update(ds.Tables("sist_unidade"))
        ds.Tables("sist_unidade").AcceptChanges()
        adapterAdmmFamiliaProduto.Update(ds.Tables("admm_familia_produto"))
        ds.Tables("admm_familia_produto").AcceptChanges()
        adapterAdmmGrupoProduto.Update(ds.Tables("admm_grupo"))
        ds.Tables("admm_grupo").AcceptChanges()
        adapterAdmmSubGrupoProduto.Update(ds.Tables("admm_sub_grupo"))
        ds.Tables("admm_sub_grupo").AcceptChanges()

        ' Zero means no number has been fetched from the database yet during this save.
        Dim proxmovecode As Decimal = 0

        Try

            For ncol As Integer = 0 To ds.Tables("enge_colecao").Rows.Count - 1
                ' A deleted row has no codigo to read and is passed over. A null or empty codigo
                ' cannot be converted and throws; the catch below reports it and nothing more is saved.
                If ds.Tables("enge_colecao").Rows(ncol).RowState <> DataRowState.Deleted AndAlso Convert.ToDecimal(ds.Tables("enge_colecao").Rows(ncol).Item("codigo").ToString) < 1 Then
                    ' Example: database max codigo is 7 and there are rows with -1 and -2. The
                    ' first row gets nvl(max)+1 = 8 and the second gets 8+1 = 9. For an empty
                    ' table, nvl gives 0, so the first row gets 1. Only one query runs per save.
                    If proxmovecode = 0 Then
                        proxmovecode = Classe.RetornaNumero("select nvl(max(codigo),0) +1 from enge_colecao")
                    Else
                        proxmovecode = proxmovecode + 1
                    End If


                    ' Written as text into codigo. The ColecaoXLinha foreign key cascades the new
                    ' value to every linha row that held the placeholder, so the linha rows saved
                    ' below carry the real coleção code.
                    ds.Tables("enge_colecao").Rows(ncol).Item("codigo") = proxmovecode.ToString
                End If
            Next

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            Exit Sub
        End Try
        ' Coleção is written before linha so that every inserted linha finds its coleção already
        ' stored.
        adapterEngeColecao.Update(ds.Tables("enge_colecao"))
        ds.Tables("enge_colecao").AcceptChanges()
        adapterEngeLinha.Update(ds.Tables("enge_linha"))
        ds.Tables("enge_linha").AcceptChanges()

        ' Reloads all tables from the database, so the grids show the stored values and the real
        ' coleção codes before the confirmation appears.
        BtRefresh_Click(Nothing, Nothing)
        MessageBox.Show("Cadastro salvo com sucesso")

    End Sub
    ''' <summary>
    ''' Each Fill has its own Try, so one failing table does not stop the others; the table may then
    ''' be empty or missing. Fill creates a table the first time and appends to it afterwards. On a
    ''' refresh, parents are filled before children (tipo, grupo, coleção first) so loaded child
    ''' rows find their parent when the constraints are checked.
    ''' </summary>
    Private Sub Preenche()
        ' produto_tipo--------------------------------------------------------------------------------------------------
        ' ENGE_PRODUTO_TIPO
        Try
            adapterEngeProdutoTipo.Fill(ds, "enge_produto_tipo")
        Catch ex As Exception
            MessageBox.Show("Houve erro na alimentação da tabela de enge_produto_tipo. " & ex.ToString)
        End Try
        Try
            adapterEngeProdutoTipoEstoque.Fill(ds, "enge_produto_tipo_estoque")
        Catch ex As Exception
            MessageBox.Show("Houve erro na alimentação da tabela de enge_produto_tipo_estoque. " & ex.ToString)
        End Try
        Try
            adapterEngeProdutoMarca.Fill(ds, "enge_produto_marca")
        Catch ex As Exception
            MessageBox.Show("Houve erro na alimentação da tabela de enge_produto_marca. " & ex.ToString)
        End Try
        ' ENGE_FORMATO
        Try
            adapterEngeFormato.Fill(ds, "enge_formato")
        Catch ex As Exception
            MessageBox.Show("Houve erro na alimentação da tabela de enge_formato. " & ex.ToString)
        End Try
        ' ENGE_TAMANHO
        Try
            adapterEngeTamanho.Fill(ds, "enge_tamanho")
        Catch ex As Exception
            MessageBox.Show("Houve erro na alimentação da tabela de enge_tamanho. " & ex.ToString)
        End Try

        Try
            adapterEngeProdutoCor.Fill(ds, "enge_produto_cor")
        Catch ex As Exception
            MessageBox.Show("Houve erro na alimentação da tabela de enge_produto_cor. " & ex.ToString)
        End Try
        ' SIST_UNIDADE
        Try
            adapterSistUnidade.Fill(ds, "sist_unidade")
        Catch ex As Exception
            MessageBox.Show("Houve erro na alimentação da tabela de sist_unidade. " & ex.ToString)
        End Try

        Try
            adapterAdmmFamiliaProduto.Fill(ds, "admm_familia_produto")
        Catch ex As Exception
            MessageBox.Show("Houve erro na alimentação da tabela de admm_familia_produto. " & ex.ToString)
        End Try

        Try
            adapterAdmmGrupoProduto.Fill(ds, "admm_grupo")
        Catch ex As Exception
            MessageBox.Show("Houve erro na alimentação da tabela de admm_grupo. " & ex.ToString)
        End Try

        Try
            adapterAdmmSubGrupoProduto.Fill(ds, "admm_sub_grupo")
        Catch ex As Exception
            MessageBox.Show("Houve erro na alimentação da tabela de admm_sub_grupo. " & ex.ToString)
        End Try

        Try
            adapterEngeColecao.Fill(ds, "enge_colecao")
        Catch ex As Exception
            MessageBox.Show("Houve erro na alimentação da tabela de enge_colecao. " & ex.ToString)
        End Try

        Try
            adapterEngeLinha.Fill(ds, "enge_linha")
        Catch ex As Exception
            MessageBox.Show("Houve erro na alimentação da tabela de enge_linha. " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Offers to save and then disposes ds. The close is never cancelled, even when the user
    ''' answers No or the save fails.
    ''' </summary>
    Private Sub FormTabelasProduto_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        VerificaGravacao()
        ds.Dispose()
    End Sub
    ''' <summary>
    ''' The Row index is the new row the grid has just added.
    ''' </summary>
    Private Sub c1TDBGridEngeProdutoMarca_OnAddNew(ByVal sender As Object, ByVal e As System.EventArgs)

        'Aqui existe um bug do comando AddNew da grade, por algum motivo
        'ele não está populando a coluna de empresa, logo temos que fazer na mão
        'Verifico qual é a linha em que o comando foi acionado.
        'Em seguida, atualiza o datasource da tabela com o valor desta linha.
        c1TDBGridEngeProdutoMarca.Item(c1TDBGridEngeProdutoMarca.Row, 0) = BelvebexConecta.CodigoEmpresa()
        ' Pushes the value into the new DataRow at once, before the user fills the other columns.
        c1TDBGridEngeProdutoMarca.UpdateData()
    End Sub
    ''' <summary>
    ''' Same as marca: empresa goes into column 0 of the new cor row.
    ''' </summary>
    Private Sub c1TDBGridEngeProdutoCor_OnAddNew(ByVal sender As Object, ByVal e As System.EventArgs)
        c1TDBGridEngeProdutoCor.Item(c1TDBGridEngeProdutoCor.Row, 0) = BelvebexConecta.CodigoEmpresa()
        c1TDBGridEngeProdutoCor.UpdateData()
    End Sub
    ''' <summary>
    ''' Column 0 receives the current negative placeholder, so the first new coleção gets -1 and the
    ''' next gets -2. Gravar later turns these into real codes.
    ''' </summary>
    Private Sub c1TDBGridEngeColecao_OnAddNew(ByVal sender As Object, ByVal e As System.EventArgs)
        c1TDBGridEngeColecao.Item(c1TDBGridEngeColecao.Row, 0) = sequenciaColecao
        sequenciaColecao = sequenciaColecao - 1
        c1TDBGridEngeColecao.UpdateData()
    End Sub

    ''' <summary>
    ''' Família rows receive empresa in column 0 in the same way.
    ''' </summary>
    Private Sub c1TDBGridAdmmFamiliaProduto_OnAddNew(ByVal sender As Object, ByVal e As System.EventArgs)
        c1TDBGridAdmmFamiliaProduto.Item(c1TDBGridAdmmFamiliaProduto.Row, 0) = BelvebexConecta.CodigoEmpresa
        c1TDBGridAdmmFamiliaProduto.UpdateData()
    End Sub


    ''' <summary>
    ''' Releases the form and its run-time grids once the close has finished.
    ''' </summary>
    Private Sub FormTabelasProduto_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub


    ''' <summary>
    ''' Only column index 2 is uppercased. ToUpper follows the current culture, so "azulejo" becomes
    ''' "AZULEJO". Errors are swallowed.
    ''' </summary>
    Private Sub c1TDBGridAdmmFamiliaProduto_AfterColEdit(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs)
        Select Case e.ColIndex  'coloca nome sempre em caixa alta
            Case 2
                Try
                    Dim txt As String = ""
                    txt = c1TDBGridAdmmFamiliaProduto.Columns(e.ColIndex).Text.ToString.ToUpper
                    c1TDBGridAdmmFamiliaProduto.Columns(e.ColIndex).Text = txt
                Catch
                End Try
        End Select
    End Sub

    ''' <summary>
    ''' Column 0 gets empresa, and column index 6 gets the Char 'S', the same code the N/S combos
    ''' show as Sim. The new grupo starts with that value.
    ''' </summary>
    Private Sub c1TDBGridAdmmGrupoProduto_OnAddNew(ByVal sender As Object, ByVal e As System.EventArgs)

        c1TDBGridAdmmGrupoProduto.Item(c1TDBGridAdmmGrupoProduto.Row, 0) = BelvebexConecta.CodigoEmpresa
        c1TDBGridAdmmGrupoProduto.Item(c1TDBGridAdmmGrupoProduto.Row, 6) = "S"c
        c1TDBGridAdmmGrupoProduto.UpdateData()
    End Sub
    ''' <summary>
    ''' Same defaults for sub-grupo at columns 0 and 6. The grupo value comes from the relation the
    ''' grid is bound through.
    ''' </summary>
    Private Sub c1TDBGridAdmmSubGrupoProduto_OnAddNew(ByVal sender As Object, ByVal e As System.EventArgs)

        c1TDBGridAdmmSubGrupoProduto.Item(c1TDBGridAdmmSubGrupoProduto.Row, 0) = BelvebexConecta.CodigoEmpresa
        c1TDBGridAdmmSubGrupoProduto.Item(c1TDBGridAdmmSubGrupoProduto.Row, 6) = "S"c
        c1TDBGridAdmmSubGrupoProduto.UpdateData()

    End Sub
    ''' <summary>
    ''' Generates a barcode for the current grupo row. It refuses when codigo_barra already holds
    ''' more than one character.
    ''' </summary>
    Private Sub c1TDBGridAdmmGrupoProduto_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs)

        If c1TDBGridAdmmGrupoProduto.Columns("codigo_barra").Text.Length > 1 Then
            MessageBox.Show("Este grupo já possui código de barras gerado")
            Exit Sub
        End If
        ' Builds the stored-procedure command. The session is read again before ConexaoBanco
        ' supplies the connection that is opened below.
        Dim comando As OracleCommand = Classe.ConexaoComando("pkgBelvebex.codigo_barras_ean")
        Classe.Sessao = BelvebexConecta.Sessao()
        Dim conexao As OracleConnection = Classe.ConexaoBanco()
        comando.Connection = conexao
        comando.CommandType = CommandType.StoredProcedure
        Try
            comando.Parameters.Add("p_empresa", OracleType.Number, 3).Value = BelvebexConecta.CodigoEmpresa
            comando.Parameters.Add("p_filial", OracleType.Number, 3).Value = BelvebexConecta.CodigoFilial
            ' Two output parameters return the barcode, up to 20 characters, and a message, up to
            ' 1000 characters.
            comando.Parameters.Add("p_codigo_barras", OracleType.VarChar, 20).Direction = ParameterDirection.Output
            comando.Parameters.Add("p_mensagem", OracleType.VarChar, 1000).Direction = ParameterDirection.Output
            conexao.Open()
            comando.ExecuteNonQuery()
            ' Any message longer than two characters is treated as a failure and shown, and
            ' nothing is written. A null output becomes "" through ToString, which has length 0
            ' and passes.
            If comando.Parameters("p_mensagem").Value.ToString.Length > 2 Then
                MessageBox.Show(comando.Parameters("p_mensagem").Value.ToString)
                Exit Sub
            End If
            ' Writes only into the grid cell of the current grupo. The value reaches ds on the
            ' next UpdateData and reaches the database on Gravar.
            c1TDBGridAdmmGrupoProduto.Columns("codigo_barra").Text = comando.Parameters("p_codigo_barras").Value.ToString
        Catch ex As Exception
            MessageBox.Show("Erro: " & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' The grupo grid uppercases column index 2 after each edit.
    ''' </summary>
    Private Sub c1TDBGridAdmmGrupoProduto_AfterColEdit(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs)
        Select Case e.ColIndex  'coloca nome sempre em caixa alta
            Case 2
                Try
                    Dim txt As String = ""
                    txt = c1TDBGridAdmmGrupoProduto.Columns(e.ColIndex).Text.ToString.ToUpper
                    c1TDBGridAdmmGrupoProduto.Columns(e.ColIndex).Text = txt
                Catch
                End Try
        End Select
    End Sub
    ''' <summary>
    ''' The sub-grupo grid uppercases column index 3, one position further than in the família and
    ''' grupo grids.
    ''' </summary>
    Private Sub c1TDBGridAdmmSubGrupoProduto_AfterColEdit(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs)
        Select Case e.ColIndex  'coloca nome sempre em caixa alta
            Case 3
                Try
                    Dim txt As String = ""
                    txt = c1TDBGridAdmmSubGrupoProduto.Columns(e.ColIndex).Text.ToString.ToUpper
                    c1TDBGridAdmmSubGrupoProduto.Columns(e.ColIndex).Text = txt
                Catch
                End Try
        End Select
    End Sub

    Private Sub BtImprimirTipoProduto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtImprimirTipoProduto.Click
        ' Prints the grid as it is shown, using the empresa, filial and title read in Load.
        Classe.ImprimeGrade(c1TDBGridEngeProdutoTipo, _empresa, _filial, tituloPrograma, True)
    End Sub

    Private Sub BtImprimirColecao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtImprimirColecao.Click
        ' Builds the parameter string for GeraRelatorioReports: the report module path, USERID
        ' from StringConexao, then empresa, filial, user code and title. The title is wrapped in
        ' Chr(34) quotes so a title with spaces stays one value, for example a title of Tabelas
        ' gives p_titulo_programa="Tabelas".
        Dim stringReport As String = "rel0182.rep"
        Dim pathReport As String = " module='" & Classe.PathBelvebex & stringReport & "' USERID='" & Belvebex.StringConexao & "' " & _
                                   " p_empresa=" & _empresa & _
                                   "  p_filial=" & _filial & _
                                   "  p_login=" & BelvebexConecta.CodigoUsuario & _
                                   "  p_titulo_programa=" & Convert.ToChar(34) & tituloPrograma & Convert.ToChar(34) & " "

        Classe.GeraRelatorioReports(pathReport)

    End Sub

    Private Sub BtImprimirMarca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtImprimirMarca.Click
        Classe.ImprimeGrade(c1TDBGridEngeProdutoMarca, _empresa, _filial, tituloPrograma, True)
    End Sub

    Private Sub BtImprimirTamanho_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtImprimirTamanho.Click
        Classe.ImprimeGrade(c1TDBGridEngeTamanho, _empresa, _filial, tituloPrograma, True)
    End Sub

    Private Sub BtImprimirCor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtImprimirCor.Click
        Classe.ImprimeGrade(c1TDBGridEngeProdutoCor, _empresa, _filial, tituloPrograma, True)
    End Sub

    Private Sub BtImprimirFormato_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtImprimirFormato.Click
        Classe.ImprimeGrade(c1TDBGridEngeFormato, _empresa, _filial, tituloPrograma, True)
    End Sub

    Private Sub BtImprimirFamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtImprimirFamilia.Click
        Classe.ImprimeGrade(c1TDBGridAdmmFamiliaProduto, _empresa, _filial, tituloPrograma, True)
    End Sub

    Private Sub BtImprimirGrupoSubGrupo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtImprimirGrupoSubGrupo.Click
        Dim stringReport As String = "rel0121.rep"

        ' Same parameter string as for the coleção report, naming the grupo and sub-grupo report
        ' file instead.
        Dim pathReport As String = " module='" & Classe.PathBelvebex & stringReport & "' USERID='" & Belvebex.StringConexao & "' " & _
                                      " p_empresa=" & _empresa & _
                                      "  p_filial=" & _filial & _
                                      "  p_login=" & BelvebexConecta.CodigoUsuario & _
                                      "  p_titulo_programa=" & Convert.ToChar(34) & tituloPrograma & Convert.ToChar(34) & " "

        Classe.GeraRelatorioReports(pathReport)
    End Sub

    Private Sub BtImprimirUnidade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtImprimirUnidade.Click
        ' Prints the unidade grid with the same header values as the other grid prints.
        Classe.ImprimeGrade(c1TDBGridSistUnidade, _empresa, _filial, tituloPrograma, True)
    End Sub

End Class
