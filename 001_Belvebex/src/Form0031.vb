' Maintains several reference tables (streets, neighborhoods, commercial regions, countries,
' states with their per-state CFOP rows, and cities) in one shared DataSet. Every table is loaded
' through an Oracle data adapter that SControle builds from the session. Load creates the
' adapters, fills the tables, binds each grid and navigator, and attaches the lookup dropdowns.
' Each save button writes the pending changes back and then calls AcceptChanges; each refresh
' button clears the table and fills it again. AfterColEdit handlers uppercase chosen text columns,
' and the city save numbers new rows from the database maximum plus one before saving.
Imports C1.Win.C1TrueDBGrid.design
Imports System.data
Imports System.Data.OracleClient
Imports System.io
Imports C1.Win.C1FlexGrid
Imports System.IO.StringWriter
Imports System.Drawing.Printing



Public Class Form0031
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared helper: it receives the session at load, and it is used to save adapters, create the
    ''' city grid, print grids and run the numeric query for new city codes.
    ''' </summary>
    Public Classe As New ClasseBelvebex.ClasseBelvebex
    ''' <summary>
    ''' Factory for the Oracle adapters. Each call takes the session and returns an adapter whose
    ''' select command has named parameters that are set before Fill.
    ''' </summary>
    Public SControle As New SControle.SControle
    Public SControladoria As New SControladoria.SControladoria
    ''' <summary>
    ''' Builds the CFOP, state and region dropdowns that are attached to grid columns at load.
    ''' </summary>
    Public ComboBelvebex As New ComboBelvebex.ComboBelvebex

    Private adapterSist_ruas As OracleDataAdapter
    Private adapterSist_bairro As OracleDataAdapter
    Private adapterSist_cidade As OracleDataAdapter
    Private adapterComl_regiao As OracleDataAdapter
    Private adapterComboRegiaoCidade As OracleDataAdapter
    Private adapterComboEstadoCidade As OracleDataAdapter
    Private adapterComboPaisEstado As OracleDataAdapter
    Private adapterSist_estado As OracleDataAdapter
    Private adapterSist_pais As OracleDataAdapter
    Private adapterFisc_nat_operacao As OracleDataAdapter
    Private adapterSist_estado_cfop As OracleDataAdapter
    Private c1TDBGridCidade As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Private ComboEstado As C1.Win.C1TrueDBGrid.C1TrueDBDropdown
    Private ComboRegiao As C1.Win.C1TrueDBGrid.C1TrueDBDropdown
    ''' <summary>
    ''' The one DataSet holding every table on the form. Table names are looked up in both upper and
    ''' lower case, which works because DataSet name lookup ignores case when only one table
    ''' matches.
    ''' </summary>
    Private ds As New DataSet
    ''' <summary>
    ''' Scratch reference to the display columns of whichever grid is being configured. It is
    ''' reassigned before each block, so an index such as Cols(0) always refers to the most recently
    ''' assigned grid.
    ''' </summary>
    Private Cols As C1.Win.C1TrueDBGrid.C1DisplayColumnCollection
    Private Sessao As String
    Private _empresa As Int32
    Private _filial As Int32

    Private tituloPrograma As String = ""

    ''' <summary>
    ''' Style value handed to Classe.CriaGrade when the city grid is created at runtime.
    ''' </summary>
    Public MeuEstilo As Decimal = 1


    Private Sub Form0031_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' The session is read first because every SControle adapter factory and Classe call below
        ' needs it.
        Sessao = BelvebexConecta.Default.Sessao
        Classe.Sessao = Sessao
        _empresa = BelvebexConecta.Default.CodigoEmpresa
        _filial = BelvebexConecta.Default.CodigoFilial
        tituloPrograma = Belvebex.Default.DescricaoPrograma


        Me.Text = tituloPrograma

        '------------------ Grade Sist_ruas ------------------'
        adapterSist_ruas = SControle.SIST_RUAS(Sessao)
        ' The select parameter has to be set before PreencheRuas calls Fill; here it is DBNull.
        adapterSist_ruas.SelectCommand.Parameters(":codigo").Value = DBNull.Value
        PreencheRuas()
        c1TDBGridRua.Columns("codigo").Caption = "Código"
        c1TDBGridRua.Columns("descricao").Caption = "Descrição"
        c1TDBGridRua.ExtendRightColumn = True
        c1TDBGridRua.AllowAddNew = True
        c1TDBGridRua.AllowDelete = True
        c1TDBGridRua.AllowSort = True
        ' By index, the first column (code) is right-aligned and the second (description)
        ' left-aligned, in both the cells and the headings.
        Cols = c1TDBGridRua.Splits.Item(0).DisplayColumns
        Cols(0).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
        Cols(1).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near
        Cols(0).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
        Cols(1).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near


        '------------------ Grade Sist_Bairro ------------------'
        adapterSist_bairro = SControle.SIST_BAIRRO(Sessao)
        adapterSist_bairro.SelectCommand.Parameters(":codigo").Value = DBNull.Value
        PreencheBairro()
        ' Unlike streets, whose binding happens inside PreencheRuas, the neighborhood grid and
        ' navigator are bound here, once.
        c1TDBGridBairro.DataSource = ds.Tables("sist_bairro")
        NavSIST_BAIRRO.DataSource = ds.Tables("sist_bairro")
        c1TDBGridBairro.Columns("codigo").Caption = "Código"
        c1TDBGridBairro.Columns("descricao").Caption = "Descrição"
        c1TDBGridBairro.ExtendRightColumn = True
        c1TDBGridBairro.AllowAddNew = True
        c1TDBGridBairro.AllowDelete = True
        c1TDBGridBairro.AllowSort = True
        Cols = c1TDBGridBairro.Splits.Item(0).DisplayColumns
        Cols(0).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
        Cols(1).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near
        Cols(0).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
        Cols(1).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near

        '------------------ Adapters de Regiao ------------------'
        adapterComboRegiaoCidade = SControle.COML_REGIAO(Sessao)
        adapterComboRegiaoCidade.SelectCommand.Parameters(":regiao").Value = DBNull.Value

        '------------------ Grade Coml_Regiao ------------------'
        adapterComl_regiao = SControle.COML_REGIAO(Sessao)
        adapterComl_regiao.SelectCommand.Parameters(":regiao").Value = DBNull.Value
        PreencheRegiao()
        c1TDBGridRegiao.DataSource = ds.Tables("coml_regiao")
        NavCOML_REGIAO.DataSource = ds.Tables("coml_regiao")
        c1TDBGridRegiao.Columns("regiao").Caption = "Código"
        c1TDBGridRegiao.Columns("nome").Caption = "Descrição"
        c1TDBGridRegiao.ExtendRightColumn = True


        '------------------ Adapters de País ------------------'
        adapterSist_pais = SControle.SIST_PAIS(Sessao)
        adapterSist_pais.SelectCommand.Parameters(":codigo").Value = DBNull.Value

        '------------------ Grade de Pais ------------------'
        adapterComboPaisEstado = SControle.SIST_PAIS(Sessao)
        adapterComboPaisEstado.SelectCommand.Parameters(":codigo").Value = DBNull.Value
        PreenchePais()
        c1TDBGridPais.DataSource = ds.Tables("sist_pais")
        NavSIST_PAIS.DataSource = ds.Tables("sist_pais")
        c1TDBGridPais.Columns("codigo").Caption = "Código"
        c1TDBGridPais.Columns("descricao").Caption = "Descrição"
        c1TDBGridPais.Columns("sigla").Caption = "Sigla"
        c1TDBGridPais.Columns("CODIGO_SISCOMEX").Caption = "Código Siscomex"
        c1TDBGridPais.ExtendRightColumn = True
        c1TDBGridPais.AllowAddNew = True
        c1TDBGridPais.AllowDelete = True
        c1TDBGridPais.AllowSort = True
        Cols = c1TDBGridPais.Splits.Item(0).DisplayColumns
        Cols(0).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
        Cols(1).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near
        Cols(0).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
        Cols(1).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near
        Cols("codigo_siscomex").Width = 100

        '------------------ ADapters de Estado ------------------'
        adapterSist_estado = SControle.SIST_ESTADO(Sessao)
        adapterSist_estado.SelectCommand.Parameters(":codigo").Value = DBNull.Value

        adapterComboEstadoCidade = SControle.SIST_ESTADO(Sessao)
        adapterComboEstadoCidade.SelectCommand.Parameters(":codigo").Value = DBNull.Value


        '------------------ Grade de estado ------------------'

        adapterSist_estado_cfop = SControle.SIST_ESTADO_CFOP(Sessao)
        ' CFOP rows are selected only for the logged-in company and branch.
        adapterSist_estado_cfop.SelectCommand.Parameters(":Empresa").Value = _empresa
        adapterSist_estado_cfop.SelectCommand.Parameters(":Filial").Value = _filial



        PreencheEstado()

        ' The relation can only be added after PreencheEstado has created both tables. By default
        ' it also adds a unique constraint on the state code and a foreign key, so each loaded
        ' CFOP row must point to an existing state or Add throws.
        ds.Relations.Add("EstadoCFOP", ds.Tables("sist_estado").Columns("codigo"), ds.Tables("sist_estado_cfop").Columns("estado"))

        c1TDBGridEstado.DataSource = ds
        ' Both grids bind to the DataSet with a data member rather than to a table. This lets the
        ' CFOP grid use the path SIST_ESTADO.EstadoCFOP and show only the children of the state
        ' row that is current in this grid.
        c1TDBGridEstado.SetDataBinding(ds, "SIST_ESTADO")

        NavSIST_ESTADO.DataSource = ds
        NavSIST_ESTADO.SetDataBinding(ds, "SIST_ESTADO")

        c1TDBGridEstadoCFOP.DataSource = ds
        c1TDBGridEstadoCFOP.SetDataBinding(ds, "SIST_ESTADO.EstadoCFOP")

        NavSIST_ESTADO_CFOP.DataSource = ds
        NavSIST_ESTADO_CFOP.SetDataBinding(ds, "SIST_ESTADO.EstadoCFOP")


        '------------------ Componende País ------------------'

        c1TDBDropdownPais.DataSource = ds.Tables("CONSULTAPAIS")
        c1TDBGridEstado.Columns("pais").DropDown = c1TDBDropdownPais
        c1TDBDropdownPais.ValueMember = "codigo"
        c1TDBDropdownPais.DisplayMember = "descricao"
        ' With Translate set on both the column and the dropdown, the cell stores the country
        ' codigo and displays its descricao.
        c1TDBGridEstado.Columns("pais").ValueItems.Translate = True
        c1TDBDropdownPais.ValueTranslate = True


        '------------------ Componende CFOP ------------------'

        c1TDBDropdownCFOP = ComboBelvebex.DropDownFiscNatOperacao(Classe.Sessao, BelvebexConecta.Default.MeuEstilo, _empresa, Me)
        c1TDBGridEstadoCFOP.Columns("cfop").DropDown = c1TDBDropdownCFOP
        c1TDBGridEstadoCFOP.Columns("cfop").ValueItems.Translate = True
        c1TDBGridEstadoCFOP.Splits(0).DisplayColumns("cfop").ButtonAlways = True
        c1TDBGridEstadoCFOP.Splits(0).DisplayColumns("cfop").AutoComplete = True


        '------------------ Grade de grade de estado ------------------'
        c1TDBGridEstado.Columns("codigo").Caption = "Código"
        c1TDBGridEstado.Columns("pais").Caption = "País"
        c1TDBGridEstado.Columns("descricao").Caption = "Descrição"
        c1TDBGridEstado.Columns("sigla").Caption = "Sigla"
        c1TDBGridEstado.Columns("perc_icms").Caption = "% ICMS"
        c1TDBGridEstado.Columns("desconto").Caption = "Desconto"
        c1TDBGridEstado.Columns("perc_icms_entrada").Caption = "% ICMS Entrada"
        c1TDBGridEstado.Columns("codigo_ibge").Caption = "Código IBGE"
        c1TDBGridEstado.Columns("retem_st").Caption = "Retem ST"

        c1TDBDropdownPais.ExtendRightColumn = True
        c1TDBDropdownPais.Width = 400

        Cols = c1TDBGridEstado.Splits.Item(0).DisplayColumns
        ' These widths and the alignments below are set by position, so they depend on the column
        ' order returned by the state query. Only the last three columns are addressed by name.
        Cols(0).Width = 50
        Cols(1).Width = 200
        Cols(2).Width = 220
        Cols(3).Width = 60
        Cols(4).Width = 60
        Cols(5).Width = 60
        Cols("perc_icms_entrada").Width = 90
        Cols("codigo_ibge").Width = 80
        Cols("retem_st").Width = 60

        Cols(0).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
        Cols(1).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near
        Cols(2).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near
        Cols(3).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near
        Cols(4).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
        Cols(5).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
        Cols(0).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
        Cols(1).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near
        Cols(2).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near
        Cols(3).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near
        Cols(4).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
        Cols(5).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far


        '-----dropdown de pais---'

        Cols = c1TDBDropdownPais.DisplayColumns
        Cols(0).Width = 50
        Cols(1).Width = 40
        Cols(2).Width = 180

        Cols(0).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
        Cols(1).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near
        Cols(2).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near

        Cols(0).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
        Cols(1).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near
        Cols(2).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near


        '------------------ Componente lookup retem_st ------------------'
        With c1TDBGridEstado.Columns("retem_st").ValueItems
            ' The column stores N or S and shows Não or Sim in a combo box. Translate maps the
            ' stored value to its display text.
            .Presentation = C1.Win.C1TrueDBGrid.PresentationEnum.ComboBox
            .Values.Clear()

            ' add values
            .Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("N", "Não"))
            .Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("S", "Sim"))

            .Translate = True

        End With

        c1TDBGridEstado.Splits(0).DisplayColumns("retem_st").ButtonAlways = True

        ' Columns are hidden by position, and three more by name. The positional columns 0, 2, 4
        ' and 5 are the ones filled automatically in c1TDBGridEstadoCFOP_AfterColEdit.
        Cols = c1TDBGridEstadoCFOP.Splits.Item(0).DisplayColumns
        Cols(0).Visible = False
        Cols(1).Visible = False
        Cols(2).Visible = False
        Cols(4).Visible = False
        Cols(5).Visible = False
        Cols("cfop_original").Visible = False
        Cols("cfop_seq_original").Visible = False
        Cols("tipo_saida_original").Visible = False


        Cols(2).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near
        Cols(3).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near
        Cols(2).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near
        Cols(3).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near

        c1TDBGridEstadoCFOP.Columns("empresa").Caption = "Empresa"
        c1TDBGridEstadoCFOP.Columns("estado").Caption = "Estado"
        c1TDBGridEstadoCFOP.Columns("cfop").Caption = "CFOP"
        c1TDBGridEstadoCFOP.Columns("cfop_seq").Caption = "CFOP Seq"
        c1TDBGridEstadoCFOP.Columns("filial").Caption = "Filial"
        c1TDBGridEstadoCFOP.Columns("Tipo_saida").Caption = "Tipo de saída"

        c1TDBGridEstado.Columns("descricao").ValueItems.CycleOnClick = True


        '------------------ Grade de Cidades ------------------'

        c1TDBGridCidade = Classe.CriaGrade(MeuEstilo)
        c1PainelGradeCidade.Controls.Add(c1TDBGridCidade)
        adapterSist_cidade = SControle.SIST_CIDADE(Sessao)
        adapterSist_cidade.SelectCommand.Parameters(":codigo").Value = DBNull.Value
        PreencheCidades()
        ' The grid is bound once here. PreencheCidades later rebinds only the navigator.
        c1TDBGridCidade.DataSource = ds.Tables("sist_cidade")
        NavSist_cidade.DataSource = ds.Tables("sist_cidade")
        c1TDBGridCidade.Columns("codigo").Caption = "Código"
        c1TDBGridCidade.Columns("descricao").Caption = "Descrição"
        c1TDBGridCidade.Columns("estado").Caption = "UF"
        c1TDBGridCidade.Columns("ibge").Caption = "Código IBGE"
        c1TDBGridCidade.Columns("codigo_dipj").Caption = "DIPJ"
        c1TDBGridCidade.Columns("regiao").Caption = "Região"
        c1TDBGridCidade.Columns("num_lojas").Caption = "Concorrentes"
        c1TDBGridCidade.Columns("previsao_venda").Caption = "Previsão vendas"
        c1TDBGridCidade.Columns("DDD").Caption = "DDD"
        c1TDBGridCidade.Columns("pib").Caption = "PIB"
        c1TDBGridCidade.Columns("pop_urbana").Caption = "Pop. urbana"
        c1TDBGridCidade.Columns("pop_rural").Caption = "Pop. rural"
        c1TDBGridCidade.Columns("latitude").Caption = "Latitude"
        c1TDBGridCidade.Columns("longitude").Caption = "Longitude"
        c1TDBGridCidade.Columns("area").Caption = "Área M2"
        c1TDBGridCidade.Columns("Altitude").Caption = "Altitude"
        c1TDBGridCidade.Columns("ano_criacao").Caption = "Ano fundação"

        Cols = c1TDBGridCidade.Splits.Item(0).DisplayColumns
        c1TDBGridCidade.ExtendRightColumn = True
        Cols("codigo").Width = 60
        Cols("descricao").Width = 300
        Cols("estado").Width = 200
        Cols("regiao").Width = 200
        Cols("ibge").Width = 80
        Cols("codigo_dipj").Width = 80
        Cols("num_lojas").Width = 90
        Cols("ddd").Width = 50
        Cols("pib").Width = 50
        Cols("pop_urbana").Width = 80
        Cols("pop_rural").Width = 80
        Cols("latitude").Width = 80
        Cols("area").Width = 80
        Cols("Altitude").Width = 80
        Cols("ano_criacao").Width = 90

        Cols("estado").Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near
        Cols("estado").HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near


        '------------------ Componende Estado ------------------'

        ComboEstado = ComboBelvebex.DropDownSist_Estado(Classe.Sessao, BelvebexConecta.Default.MeuEstilo, _empresa, Me)
        c1TDBGridCidade.Columns("estado").DropDown = ComboEstado
        c1TDBGridCidade.Columns("estado").ValueItems.Translate = True
        c1TDBGridCidade.Splits(0).DisplayColumns("estado").ButtonAlways = True
        c1TDBGridCidade.Splits(0).DisplayColumns("estado").AutoComplete = True


        '------------------ Componende Regiao ------------------'

        ComboRegiao = ComboBelvebex.DropDownRegiao(Classe.Sessao, BelvebexConecta.Default.MeuEstilo, _empresa, Me)
        c1TDBGridCidade.Columns("regiao").DropDown = ComboRegiao
        c1TDBGridCidade.Columns("regiao").ValueItems.Translate = True
        c1TDBGridCidade.Splits(0).DisplayColumns("regiao").ButtonAlways = True
        c1TDBGridCidade.Splits(0).DisplayColumns("regiao").AutoComplete = True


        '-------Adições de eventos----

        AddHandler c1TDBGridCidade.AfterColEdit, AddressOf c1TDBGridCidade_AfterColEdit

    End Sub

    ''' <summary>
    ''' Returns the component's tooltip text followed by an HTML table with a pink background, an
    ''' error icon and the message. For example, tooltip "Nome" and error "obrigatório" give
    ''' "Nome&lt;table …&gt;…obrigatório&lt;/table&gt;".
    ''' </summary>
    Private Function MensagemErro(ByVal c As C1.Win.C1InputPanel.InputComponent, ByVal [error] As String) As String

        Return String.Format("{0}<table style='background-color:#FFDDDD'><tr style='vertical-align:top;'><td><img src='res://errorinfo'/><td>{1}</table>", c.ToolTipText, [error])

    End Function

    Private Sub BtGravarRuas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles BtGravarRuas.Click
        ' The two street handlers are the only refresh and grid-save handlers that show exceptions
        ' in a message box. The other handlers let exceptions from Salva, Update or Fill
        ' propagate.
        Try
            Classe.Salva(Sessao, adapterSist_ruas, ds, Nothing)
            ' AcceptChanges marks the rows unchanged so the next save does not send them again. If
            ' Salva throws, this line is skipped and the pending changes are kept.
            ds.Tables("sist_ruas").AcceptChanges()


        Catch excpt As Exception
            MessageBox.Show(excpt.ToString, "ERRO: ", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BTRefreshRuas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles BtRefreshRuas.Click
        Try
            ' The table is cleared first because Fill adds rows to an existing table. Without a
            ' primary key, reloading would duplicate every row.
            ds.Tables("sist_ruas").Clear()
            PreencheRuas()
        Catch excpt As Exception
            MessageBox.Show(excpt.ToString, "ERRO: ", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub BtGravarBairro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles BtGravarBairro.Click
        ' The other save handlers pass the table rather than the DataSet to Salva and then accept
        ' changes on that same table.
        Classe.Salva(Sessao, adapterSist_bairro, Nothing, ds.Tables("sist_bairro"))
        ds.Tables("sist_bairro").AcceptChanges()
    End Sub
    Private Sub BtRefreshBairro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles BtRefreshBairro.Click
        ds.Tables("sist_bairro").Clear()
        PreencheBairro()
    End Sub
    Private Sub BtGravarRegiao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles BtGravarRegiao.Click
        Classe.Salva(Sessao, adapterComl_regiao, Nothing, ds.Tables("coml_regiao"))
        ds.Tables("coml_regiao").AcceptChanges()
    End Sub
    Private Sub BtRefreshRegiao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles BtRefreshRegiao.Click
        ds.Tables("coml_regiao").Clear()
        PreencheRegiao()
    End Sub

    Private Sub BtGravarPais_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles BtGravarPais.Click
        Classe.Salva(Sessao, adapterSist_pais, Nothing, ds.Tables("sist_pais"))
        ds.Tables("sist_pais").AcceptChanges()

    End Sub
    Private Sub BtRefreshPais_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles BtRefreshPais.Click
        ds.Tables("sist_pais").Clear()
        PreenchePais()
    End Sub


    ''' <summary>
    ''' States go through their adapters directly, not through Classe.Salva, and a confirmation
    ''' message is shown only when both updates finish without an exception.
    ''' </summary>
    Private Sub BtGravarEstados_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles BtGravarEstados.Click

        ' Parent states are written before the CFOP rows that refer to them.
        adapterSist_estado.Update(ds.Tables("sist_estado"))
        adapterSist_estado_cfop.Update(ds.Tables("sist_estado_cfop"))
        ' This line is reached only if both updates succeed, so an exception leaves the pending
        ' changes in both tables.
        ds.Tables("sist_estado").AcceptChanges()
        ds.Tables("sist_estado_cfop").AcceptChanges()

        MessageBox.Show("Tabela de estado gravada com sucesso")

    End Sub
    Private Sub BtRefreshEstados_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles BtRefreshEstados.Click
        ' The child CFOP table is cleared before the states. The EstadoCFOP foreign key would not
        ' allow removing state rows that still have children.
        ds.Tables("SIST_ESTADO_cfop").Clear()
        ds.Tables("SIST_ESTADO").Clear()
        PreencheEstado()
    End Sub


    Private Sub c1TDBGridEstadoCFOP_BeforeColEdit(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.BeforeColEditEventArgs) Handles c1TDBGridEstadoCFOP.BeforeColEdit


    End Sub


    Private Sub c1TDBGridRua_AfterColEdit(ByVal sender As System.Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs) Handles c1TDBGridRua.AfterColEdit

        ' Only the second column (the description) is uppercased. For example, "rua das flores"
        ' becomes "RUA DAS FLORES" in the current row.
        If e.ColIndex = 1 Then
            Dim Esgot As String = ""
            Esgot = c1TDBGridRua(c1TDBGridRua.Row, e.ColIndex).ToString.ToUpper

            c1TDBGridRua.Columns("descricao").Text = Esgot
        End If


    End Sub

    Private Sub c1TDBGridRegiao_AfterColEdit(ByVal sender As System.Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs) Handles c1TDBGridRegiao.AfterColEdit

        ' For regions, both the code column and the name column are uppercased.
        If e.ColIndex = 0 OrElse e.ColIndex = 1 Then

            Dim Esgot As String = ""
            Esgot = c1TDBGridRegiao(c1TDBGridRegiao.Row, e.ColIndex).ToString.ToUpper

            c1TDBGridRegiao.Columns(e.ColIndex).Text = Esgot
        End If

    End Sub

    ''' <summary>
    ''' The grid and navigator are rebound on every fill, including refresh, because this is the
    ''' only place the street grid gets its data source.
    ''' </summary>
    Private Sub PreencheRuas()
        adapterSist_ruas.Fill(ds, "SIST_RUAS")
        c1TDBGridRua.DataSource = ds.Tables("sist_ruas")
        NavSIST_RUA.DataSource = ds.Tables("sist_ruas")
    End Sub

    Private Sub PreencheCidades()
        adapterSist_cidade.Fill(ds, "SIST_CIDADE")
        NavSist_cidade.DataSource = ds.Tables("sist_cidade")
    End Sub

    ''' <summary>
    ''' The states are filled before their CFOP rows, so on a refresh, when the relation already
    ''' exists, each child row finds its parent state.
    ''' </summary>
    Private Sub PreencheEstado()
        adapterSist_estado.Fill(ds, "SIST_ESTADO")
        adapterComboEstadoCidade.Fill(ds, "CONSULTAESTADO")
        adapterSist_estado_cfop.Fill(ds, "SIST_ESTADO_CFOP")
    End Sub
    Private Sub PreencheRegiao()
        adapterComl_regiao.Fill(ds, "COML_REGIAO")
        adapterComboRegiaoCidade.Fill(ds, "CONSULTAREGIAO")
    End Sub
    Private Sub PreencheBairro()
        adapterSist_bairro.Fill(ds, "SIST_BAIRRO")
    End Sub
    ''' <summary>
    ''' Fills both the editable country table and the CONSULTAPAIS lookup behind the country
    ''' dropdown, so a refresh also reloads the dropdown list.
    ''' </summary>
    Private Sub PreenchePais()
        adapterSist_pais.Fill(ds, "SIST_PAIS")
        adapterComboPaisEstado.Fill(ds, "CONSULTAPAIS")
    End Sub
    Private Sub PreencheCFOP()
        adapterFisc_nat_operacao.Fill(ds, "FISC_NAT_OPERACAO")
    End Sub

    Private Sub c1TDBGridBairro_AfterColEdit(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs) Handles c1TDBGridBairro.AfterColEdit

        If e.ColIndex = 1 Then
            Dim Esgot As String = ""
            Esgot = c1TDBGridBairro(c1TDBGridBairro.Row, e.ColIndex).ToString.ToUpper


            c1TDBGridBairro.Columns("descricao").Text = Esgot
        End If

    End Sub



    Private Sub c1TDBGridPais_AfterColEdit(ByVal sender As System.Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs) Handles c1TDBGridPais.AfterColEdit

        ' For countries, the second and third columns are uppercased.
        If e.ColIndex = 1 OrElse e.ColIndex = 2 Then
            Dim Esgot As String = ""
            Esgot = c1TDBGridPais(c1TDBGridPais.Row, e.ColIndex).ToString.ToUpper


            c1TDBGridPais.Columns(e.ColIndex).Text = Esgot
        End If

    End Sub

    Private Sub c1TDBGridEstado_AfterColEdit(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs) Handles c1TDBGridEstado.AfterColEdit
        ' For states, the third and fourth columns are uppercased.
        If e.ColIndex = 2 OrElse e.ColIndex = 3 Then
            Dim Esgot As String = ""
            Esgot = c1TDBGridEstado(c1TDBGridEstado.Row, e.ColIndex).ToString.ToUpper


            c1TDBGridEstado.Columns(e.ColIndex).Text = Esgot
        End If
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause. It is attached in Load by AddHandler because the city
    ''' grid is created at runtime.
    ''' </summary>
    Private Sub c1TDBGridCidade_AfterColEdit(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs)
        If e.ColIndex = 1 Then
            Dim Esgot As String = ""
            Esgot = c1TDBGridCidade(c1TDBGridCidade.Row, e.ColIndex).ToString.ToUpper


            c1TDBGridCidade.Columns(e.ColIndex).Text = Esgot
        End If

    End Sub

    ''' <summary>
    ''' UpdateData commits the grid's pending edit when a new row is started. Any exception is
    ''' ignored so adding the row can continue.
    ''' </summary>
    Private Sub c1TDBGridEstado_OnAddNew(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c1TDBGridEstado.OnAddNew

        Try
            c1TDBGridEstado.UpdateData()
        Catch
        End Try

    End Sub
    Private Sub c1TDBGridPais_OnAddNew(ByVal sender As Object, ByVal e As System.EventArgs) Handles c1TDBGridPais.OnAddNew

        Try
            c1TDBGridPais.UpdateData()
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' FormClosing runs before FormClosed, so the DataSet is already disposed when the form
    ''' disposes itself here.
    ''' </summary>
    Private Sub Form0031_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dispose()
    End Sub
    Private Sub Form0031_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' The handler is attached to the form itself, so sender is always this form.
        Dim Formulario As Form = CType(sender, Form)

        If e.KeyCode = Keys.Enter Then
            ' Enter moves focus forward to the next control. The arguments mean: not limited to
            ' tab stops, including nested controls, and wrapping around at the end.
            Me.SelectNextControl(Formulario.ActiveControl, True, False, True, True)
        End If

    End Sub


    Private Sub Form0031_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ds.Dispose()
    End Sub

    Private Sub c1TDBGridEstadoCFOP_AfterColEdit(ByVal sender As System.Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs) Handles c1TDBGridEstadoCFOP.AfterColEdit

        ' After an edit in any column, the current row is filled from the dropdown's current row:
        ' dropdown column 3 goes into grid column 2, and dropdown column 1 into grid column 4. The
        ' branch and company from the connection settings go into columns 5 and 0, which are
        ' hidden in Load.
        c1TDBGridEstadoCFOP(c1TDBGridEstadoCFOP.Row, 2) = c1TDBDropdownCFOP.Columns(3).CellValue(c1TDBDropdownCFOP.Row)
        c1TDBGridEstadoCFOP(c1TDBGridEstadoCFOP.Row, 4) = c1TDBDropdownCFOP.Columns(1).CellValue(c1TDBDropdownCFOP.Row)
        c1TDBGridEstadoCFOP(c1TDBGridEstadoCFOP.Row, 5) = BelvebexConecta.Default.CodigoFilial
        c1TDBGridEstadoCFOP(c1TDBGridEstadoCFOP.Row, 0) = BelvebexConecta.Default.CodigoEmpresa
    End Sub

    '***************************
    '       CIDADE
    '***************************
    Private Sub BtGravarCidade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles BtGravarCidade.Click

        Dim sql As String = ""
        Dim contador2 As Integer
        Dim sequencia As Decimal
        Try
            ' The next code is the largest stored code plus one, or 1 for an empty table. For
            ' example, with a maximum of 120, two new rows get 121 and 122.
            sql = "select nvl(max(codigo),0)+1 from sist_cidade "
            sequencia = Classe.RetornaNumero(sql)

        Catch a As Exception
            MessageBox.Show(a.ToString)
            ' If the query fails, numbering starts at 0 after the error is shown, so new rows get
            ' 0, 1, 2 and so on.
            sequencia = 0
        End Try
        ' Any exception while numbering is swallowed, and the save below still runs.
        Try

            For contador2 = 0 To ds.Tables("sist_cidade").Rows.Count - 1

                ' Deleted rows are skipped because reading a deleted row's current values throws.
                If ds.Tables("sist_cidade").Rows(contador2).RowState <> DataRowState.Deleted Then

                    ' A new row's empty codigo is DBNull, whose ToString is an empty string, so
                    ' its length is 0 and the row receives the next number.
                    If ds.Tables("sist_cidade").Rows(contador2).Item("codigo").ToString.Length < 1 Then
                        ds.Tables("sist_cidade").Rows(contador2).Item("codigo") = sequencia
                        sequencia = sequencia + 1
                    End If

                End If

            Next
        Catch

        End Try

        ' Without a try block here, a failure in Salva propagates and AcceptChanges is not
        ' reached.
        Classe.Salva(Sessao, adapterSist_cidade, Nothing, ds.Tables("sist_cidade"))
        ds.Tables("sist_cidade").AcceptChanges()

    End Sub


    Private Sub BtAtualizaTelaCidade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles BtAtualizaTelaCidade.Click
        ' Clearing keeps the same DataTable object, so the grid bound in Load still shows the
        ' refilled rows.
        ds.Tables("sist_cidade").Clear()
        PreencheCidades()
    End Sub

    Private Sub BtImprimirRua_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtImprimirRua.Click

        ' The last argument to ImprimeGrade is True for streets, neighborhoods and cities, and
        ' False for regions, states and countries.
        Classe.ImprimeGrade(c1TDBGridRua, _empresa, _filial, tituloPrograma, True)

    End Sub
    Private Sub BtImprimirBairro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtImprimirBairro.Click
        Classe.ImprimeGrade(c1TDBGridBairro, _empresa, _filial, tituloPrograma, True)
    End Sub

    Private Sub BtImprimirCidade_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtImprimirCidade.Click

        ' Before printing, the detail columns are hidden and the description is narrowed to 200.
        ' After the print they are restored, with the description back at the 300 width set in
        ' Load. If ImprimeGrade throws, the restore lines are not reached.
        Cols = c1TDBGridCidade.Splits.Item(0).DisplayColumns
        Cols("ddd").Visible = False
        Cols("descricao").Width = 200
        Cols("pib").Visible = False
        Cols("pop_urbana").Visible = False
        Cols("pop_rural").Visible = False
        Cols("latitude").Visible = False
        Cols("area").Visible = False
        Cols("Altitude").Visible = False
        Cols("ano_criacao").Visible = False
        Cols("longitude").Visible = False

        ' The original font is kept so it can be restored. The temporary 7-point font of the same
        ' family is disposed only after the grid stops using it.
        Dim fontGridOriginal As Font = c1TDBGridCidade.Font
        Dim fontGridOriginal2 As Font = New Font(c1TDBGridCidade.Font.Name, 7, FontStyle.Regular)

        c1TDBGridCidade.Font = fontGridOriginal2

        Classe.ImprimeGrade(c1TDBGridCidade, _empresa, _filial, tituloPrograma, True)
        Cols("ddd").Visible = True
        Cols("descricao").Width = 300
        Cols("pib").Visible = True
        Cols("pop_urbana").Visible = True
        Cols("pop_rural").Visible = True
        Cols("latitude").Visible = True
        Cols("area").Visible = True
        Cols("Altitude").Visible = True
        Cols("ano_criacao").Visible = True
        Cols("longitude").Visible = True


        c1TDBGridCidade.Font = fontGridOriginal
        fontGridOriginal2.Dispose()

    End Sub

    Private Sub BtImprimirRegiao_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtImprimirRegiao.Click
        Classe.ImprimeGrade(c1TDBGridRegiao, _empresa, _filial, tituloPrograma, False)
    End Sub
    Private Sub BtImprimirUF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtImprimirUF.Click
        Classe.ImprimeGrade(c1TDBGridEstado, _empresa, _filial, tituloPrograma, False)
    End Sub

    Private Sub BtImprimirPais_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtImprimirPais.Click
        Classe.ImprimeGrade(c1TDBGridPais, _empresa, _filial, tituloPrograma, False)
    End Sub

End Class
