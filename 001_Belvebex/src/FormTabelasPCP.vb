''' <summary>
''' Loads fifteen tables from Oracle into one shared DataSet, shows each in its own TrueDBGrid with
''' a navigator, and writes user edits back to the database. Load asks SEngenharia for one
''' OracleDataAdapter per table and sets their query parameters, then fills the DataSet through
''' Preenche; if any fill fails, the form closes itself before any grid is built. Otherwise Load
''' creates the grids at runtime and binds each grid and its navigator to a table by name. It then
''' sets captions, widths and combo lists, and attaches handlers that put default values into new
''' rows. Saving runs Gravar, which pushes every table through its adapter and then reloads
''' everything, and closing offers to save when VerificaGravacao finds pending changes. The shared
''' Default property hands out one instance at a time and forgets it once that form closes.
''' </summary>
Public Class FormTabelasPCP
    ''' <summary>
    ''' Backing field for Default. The shared FormClosed handler sets it back to Nothing, and so
    ''' does Load when the first fill fails, so the next call to Default builds a new form instead
    ''' of returning a disposed one.
    ''' </summary>
    Private Shared defaultInstance As FormTabelasPCP
    ''' <summary>
    ''' Holds the database session used by every adapter and supplies CriaGrade and EstiloPainel.
    ''' Load copies the session into it before requesting any adapter, because each SEngenharia
    ''' factory call receives Classe.Sessao.
    ''' </summary>
    Public Classe As New ClasseBelvebex.ClasseBelvebex
    ''' <summary>
    ''' Factory for the adapters; each method used here returns an OracleDataAdapter whose
    ''' SelectCommand carries named parameters that Load fills in.
    ''' </summary>
    Private SEngenharia As New SEngenharia.SEngenharia
    ''' <summary>
    ''' One adapter per table, kept for the form's lifetime. The same object fills its table in
    ''' Preenche and writes it back in Gravar, so the parameter values set in Load are reused on
    ''' every refresh.
    ''' </summary>
    Private adapterEngeAplicacao As OracleClient.OracleDataAdapter
    Private adapterEngeTipoProtecao As OracleClient.OracleDataAdapter
    Private adapterEngeLaudoInspecao As OracleClient.OracleDataAdapter
    Private adapterEngeMedidas As OracleClient.OracleDataAdapter
    Private adapterEngeNaoConformidade As OracleClient.OracleDataAdapter
    Private adapterEngeOpSituacao As OracleClient.OracleDataAdapter
    Private adapterEngeParaMotivo As OracleClient.OracleDataAdapter
    Private adapterEngeDefeito As OracleClient.OracleDataAdapter
    Private adapterEngeSolucao As OracleClient.OracleDataAdapter
    Private adapterEngeAcaoPreventiva As OracleClient.OracleDataAdapter
    Private adapterEngeDesenhista As OracleClient.OracleDataAdapter
    Private adapterEngeDisposicao As OracleClient.OracleDataAdapter
    Private adapterEngeMaterialTipo As OracleClient.OracleDataAdapter
    Private adapterEngeGrauDificuldade As OracleClient.OracleDataAdapter
    Private adapterComlAmbientes As OracleClient.OracleDataAdapter

    ''' <summary>
    ''' These grids are not designer controls. Load creates them with Classe.CriaGrade and adds each
    ''' to its panel, and only after Preenche has succeeded, so they are still Nothing when the form
    ''' closes itself during Load.
    ''' </summary>
    Private c1TDBGridEngeAplicacao As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Private c1TDBGridEngeTipoProtecao As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Private c1TDBGridEngeLaudoInspecao As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Private c1TDBGridEngeMedidas As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Private c1TDBGridEngeNaoConformidade As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Private c1TDBGridEngeOpSituacao As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Private c1TDBGridEngeParaMotivo As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Private c1TDBGridEngeDefeito As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Private c1TDBGridEngeSolucao As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Private c1TDBGridEngeAcaoPreventiva As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Private c1TDBGridEngeDesenhista As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Private c1TDBGridEngeDisposicao As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Private c1TDBGridEngeMaterialTipo As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Private c1TDBGridEngeGrauDificuldade As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Private c1TDBGridComlAmbientes As C1.Win.C1TrueDBGrid.C1TrueDBGrid


    ''' <summary>
    ''' Scratch reference to the display columns of whichever grid Load is configuring. It is
    ''' reassigned before each grid's width and visibility settings, and any setting made through it
    ''' applies to the grid it was last taken from.
    ''' </summary>
    Private Cols As C1.Win.C1TrueDBGrid.C1DisplayColumnCollection

    ''' <summary>
    ''' Single DataSet holding all fifteen tables. Fill creates each table under the name passed to
    ''' it, and grids and navigators bind to those names. GetChanges on it spans every table at
    ''' once, which is how VerificaGravacao detects edits anywhere in the form.
    ''' </summary>
    Private ds As New DataSet
    ''' <summary>
    ''' Style code read once when the form is constructed and passed to CriaGrade and EstiloPainel,
    ''' so the grids and the styled panels share one look.
    ''' </summary>
    Public MeuEstilo As Decimal = BelvebexConecta.Default.MeuEstilo
    ''' <summary>
    ''' Preenche sets this to True whenever a table fails to load. Load reacts by closing the form,
    ''' and VerificaGravacao skips its save prompt while it is True. Nothing in this class sets it
    ''' back to False, so after a failed refresh the closing prompt is skipped as well.
    ''' </summary>
    Private sair As Boolean

    ''' <summary>
    ''' Lazily creates the shared instance on first access and returns that same object until it
    ''' closes. Example: two calls while the form is open return one instance. After the user closes
    ''' it, the FormClosed handler clears the field, and the next call returns a fresh form with a
    ''' new DataSet and new adapters.
    ''' </summary>
    Public Shared ReadOnly Property [Default]() As FormTabelasPCP
        Get
            If defaultInstance Is Nothing Then
                defaultInstance = New FormTabelasPCP()
                ' The handler is registered once, when the instance is created, and is shared so
                ' it can reach the static field; without it Default would keep returning the
                ' closed, disposed form.
                AddHandler defaultInstance.FormClosed, AddressOf defaultInstance_FormClosed
            End If
            Return defaultInstance
        End Get
    End Property
    Private Shared Sub defaultInstance_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        defaultInstance = Nothing
    End Sub
    ''' <summary>
    ''' Runs from FormClosing and offers to save pending edits. It first flushes every grid with
    ''' AtualizarGrade so a value still being typed in a cell reaches its DataRow, then checks for
    ''' changes and asks only when there are some. Answering No leaves the changes unsaved, and they
    ''' are lost when the DataSet is disposed right after. Any exception, including one raised by
    ''' Gravar, is shown in a message box, and closing continues because the event is never
    ''' cancelled.
    ''' </summary>
    Private Sub VerificaGravacao()
        ' When Preenche failed during Load, Load exits before the grids exist, so calling
        ' AtualizarGrade would dereference Nothing; this flag check keeps that path away from the
        ' grids.
        If sair = False Then
            Dim opc As DialogResult = DialogResult.No
            Dim DsChanges As DataSet = Nothing
            AtualizarGrade()
            Try
                ' GetChanges returns Nothing when no row in any table is added, modified or
                ' deleted. The copy it returns serves only as a yes/no test here; Gravar works on
                ' the full tables, not on this copy.
                DsChanges = Me.ds.GetChanges
                If Not DsChanges Is Nothing Then
                    ' The first button (Yes) is preselected here, unlike BtGravar_Click, which
                    ' preselects No.
                    opc = MessageBox.Show("Deseja gravar antes de sair? ", "Salvar Cadastro", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                    If opc = DialogResult.Yes Then
                        ' Gravar ends by clearing and reloading every table and showing a success
                        ' message, even though the form is closing.
                        Gravar()
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(ex.ToString, "ERRO: ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Builds the form at startup, and the order matters. The session goes into Classe first
    ''' because each adapter factory takes it, and the adapters must exist before Preenche fills the
    ''' DataSet. The tables must exist before grids are bound, and grids must be bound before their
    ''' columns can be looked up by name. If any fill fails, the method tears the form down and
    ''' returns before creating a single grid.
    ''' </summary>
    Private Sub FormTabelasPCP_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Classe.Sessao = BelvebexConecta.Default.Sessao
        Classe.EsconderCampos(1559, Me)

        adapterEngeAplicacao = SEngenharia.ENGE_APLICACAO(Classe.Sessao)
        ' Parameters are looked up by name, so each factory's select must declare the name used
        ' here; a name it lacks throws from this line, outside the per-table Try blocks in
        ' Preenche. The code parameter is given DBNull.Value rather than a specific code.
        adapterEngeAplicacao.SelectCommand.Parameters(":codigo").Value = DBNull.Value

        adapterEngeTipoProtecao = SEngenharia.ENGE_TIPO_PROTECAO(Classe.Sessao)
        adapterEngeTipoProtecao.SelectCommand.Parameters(":codigo").Value = DBNull.Value

        adapterEngeLaudoInspecao = SEngenharia.ENGE_LAUDO_INSPECAO(Classe.Sessao)
        ' Seven adapters also take ":empresa", set to the current company code. These are the same
        ' seven tables whose grids hide an "empresa" column and whose OnAddNew handlers write that
        ' code into new rows.
        adapterEngeLaudoInspecao.SelectCommand.Parameters(":empresa").Value = BelvebexConecta.Default.CodigoEmpresa
        adapterEngeLaudoInspecao.SelectCommand.Parameters(":codigo").Value = DBNull.Value

        adapterEngeMedidas = SEngenharia.ENGE_MEDIDAS(Classe.Sessao)
        adapterEngeMedidas.SelectCommand.Parameters(":codigo").Value = DBNull.Value

        adapterEngeNaoConformidade = SEngenharia.ENGE_NAO_CONFORMIDADE(Classe.Sessao)
        adapterEngeNaoConformidade.SelectCommand.Parameters(":empresa").Value = BelvebexConecta.Default.CodigoEmpresa
        adapterEngeNaoConformidade.SelectCommand.Parameters(":codigo").Value = DBNull.Value


        adapterEngeOpSituacao = SEngenharia.ENGE_OP_SITUACAO(Classe.Sessao)
        adapterEngeOpSituacao.SelectCommand.Parameters(":codigo").Value = DBNull.Value

        adapterEngeParaMotivo = SEngenharia.ENGE_PARADA_MOTIVO(Classe.Sessao)
        adapterEngeParaMotivo.SelectCommand.Parameters(":codigo").Value = DBNull.Value

        adapterEngeDefeito = SEngenharia.ENGE_DEFEITO(Classe.Sessao)
        adapterEngeDefeito.SelectCommand.Parameters(":codigo").Value = DBNull.Value

        adapterEngeDesenhista = SEngenharia.ENGE_DESENHISTA(Classe.Sessao)
        adapterEngeDesenhista.SelectCommand.Parameters(":codigo").Value = DBNull.Value

        adapterEngeSolucao = SEngenharia.ENGE_SOLUCAO(Classe.Sessao)
        adapterEngeSolucao.SelectCommand.Parameters(":empresa").Value = BelvebexConecta.Default.CodigoEmpresa
        adapterEngeSolucao.SelectCommand.Parameters(":codigo").Value = DBNull.Value

        adapterEngeAcaoPreventiva = SEngenharia.ENGE_ACAO_PREVENTIVA(Classe.Sessao)
        adapterEngeAcaoPreventiva.SelectCommand.Parameters(":empresa").Value = BelvebexConecta.Default.CodigoEmpresa
        adapterEngeAcaoPreventiva.SelectCommand.Parameters(":codigo").Value = DBNull.Value

        adapterEngeDisposicao = SEngenharia.ENGE_DISPOSICAO(Classe.Sessao)
        adapterEngeDisposicao.SelectCommand.Parameters(":empresa").Value = BelvebexConecta.Default.CodigoEmpresa
        adapterEngeDisposicao.SelectCommand.Parameters(":codigo").Value = DBNull.Value

        adapterEngeMaterialTipo = SEngenharia.ENGE_MATERIAL_TIPO(Classe.Sessao)
        adapterEngeMaterialTipo.SelectCommand.Parameters(":empresa").Value = BelvebexConecta.Default.CodigoEmpresa
        adapterEngeMaterialTipo.SelectCommand.Parameters(":codigo").Value = DBNull.Value

        adapterEngeGrauDificuldade = SEngenharia.ENGE_GRAU_DIFICULDADE(Classe.Sessao)
        adapterEngeGrauDificuldade.SelectCommand.Parameters(":codigo").Value = DBNull.Value

        adapterComlAmbientes = SEngenharia.COML_AMBIENTES(Classe.Sessao)
        adapterComlAmbientes.SelectCommand.Parameters(":empresa").Value = BelvebexConecta.Default.CodigoEmpresa
        ' This table's key parameter is ":ambiente" rather than ":codigo", matching the "ambiente"
        ' key column configured further down.
        adapterComlAmbientes.SelectCommand.Parameters(":ambiente").Value = DBNull.Value

        ' Loads every table before any grid is created; a failure in any one of them leaves sair
        ' True.
        Preenche()
        If sair = True Then
            ' Teardown after a failed load. The form is hidden and removed from Default if it is
            ' the shared instance, so a later call builds a new one. It is then disposed and
            ' closed, and Load exits before the grid setup below would run against missing tables.
            Me.Hide()
            If defaultInstance Is Me Then defaultInstance = Nothing
            Me.Dispose()
            Me.Close()
            Exit Sub
        End If

        ' Each grid is produced by CriaGrade with the current style and placed inside its panel
        ' from the designer; the remaining grids follow the same pattern.
        c1TDBGridEngeAplicacao = Classe.CriaGrade(MeuEstilo)
        c1PainelGradeAplicacao.Controls.Add(c1TDBGridEngeAplicacao)

        c1TDBGridEngeTipoProtecao = Classe.CriaGrade(MeuEstilo)
        c1PainelGradeTipoProtecao.Controls.Add(c1TDBGridEngeTipoProtecao)

        c1TDBGridEngeLaudoInspecao = Classe.CriaGrade(MeuEstilo)
        c1PainelGradeLaudoInspecao.Controls.Add(c1TDBGridEngeLaudoInspecao)

        c1TDBGridEngeMedidas = Classe.CriaGrade(MeuEstilo)
        c1PainelGradeMedidas.Controls.Add(c1TDBGridEngeMedidas)

        c1TDBGridEngeNaoConformidade = Classe.CriaGrade(MeuEstilo)
        c1PainelGradeNaoConformidade.Controls.Add(c1TDBGridEngeNaoConformidade)

        c1TDBGridEngeOpSituacao = Classe.CriaGrade(MeuEstilo)
        c1PainelGradeSituacaoOp.Controls.Add(c1TDBGridEngeOpSituacao)

        c1TDBGridEngeParaMotivo = Classe.CriaGrade(MeuEstilo)
        c1PainelGradeMotivoParada.Controls.Add(c1TDBGridEngeParaMotivo)

        c1TDBGridEngeDefeito = Classe.CriaGrade(MeuEstilo)
        c1PainelGradeDefeito.Controls.Add(c1TDBGridEngeDefeito)

        c1TDBGridEngeSolucao = Classe.CriaGrade(MeuEstilo)
        c1PainelGradeSolucao.Controls.Add(c1TDBGridEngeSolucao)

        c1TDBGridEngeAcaoPreventiva = Classe.CriaGrade(MeuEstilo)
        c1PainelGradeAcaoPreventiva.Controls.Add(c1TDBGridEngeAcaoPreventiva)

        c1TDBGridEngeDesenhista = Classe.CriaGrade(MeuEstilo)
        c1PainelGradeDesenhista.Controls.Add(c1TDBGridEngeDesenhista)

        c1TDBGridEngeDisposicao = Classe.CriaGrade(MeuEstilo)
        c1PainelGradeDisposicao.Controls.Add(c1TDBGridEngeDisposicao)

        c1TDBGridEngeMaterialTipo = Classe.CriaGrade(MeuEstilo)
        c1PainelGradeMaterial.Controls.Add(c1TDBGridEngeMaterialTipo)

        ' Panels get the same style code as the grids.
        c1PainelAplicacao.VisualStyle = Classe.EstiloPainel(MeuEstilo)
        c1PainelProtecaoProduto.VisualStyle = Classe.EstiloPainel(MeuEstilo)
        c1painelGrauDificuldade.VisualStyle = Classe.EstiloPainel(MeuEstilo)

        c1TDBGridEngeGrauDificuldade = Classe.CriaGrade(MeuEstilo)
        c1painelGradeGrauDificuldade.Controls.Add(c1TDBGridEngeGrauDificuldade)

        painelComlAmbientes.VisualStyle = Classe.EstiloPainel(MeuEstilo)

        c1TDBGridComlAmbientes = Classe.CriaGrade(MeuEstilo)
        painelGradeComlAmbientes.Controls.Add(c1TDBGridComlAmbientes)

        ' The grid fields are not declared WithEvents, so their events can only be wired here with
        ' AddHandler, after CriaGrade has created them. Only the grids listed here get default
        ' values in new rows; the others start new rows empty.
        AddHandler Me.c1TDBGridEngeLaudoInspecao.OnAddNew, AddressOf Me.c1TDBGridEngeLaudoInspecao_OnAddNew
        AddHandler Me.c1TDBGridEngeNaoConformidade.OnAddNew, AddressOf Me.c1TDBGridEngeNaoConformidade_OnAddNew
        AddHandler Me.c1TDBGridEngeSolucao.OnAddNew, AddressOf Me.c1TDBGridEngeSolucao_OnAddNew
        AddHandler Me.c1TDBGridEngeAcaoPreventiva.OnAddNew, AddressOf Me.c1TDBGridEngeAcaoPreventiva_OnAddNew
        AddHandler Me.c1TDBGridEngeDisposicao.OnAddNew, AddressOf Me.c1TDBGridEngeDisposicao_OnAddNew
        AddHandler Me.c1TDBGridEngeAplicacao.OnAddNew, AddressOf Me.c1TDBGridEngeAplicacao_OnAddNew
        AddHandler Me.c1TDBGridEngeDesenhista.OnAddNew, AddressOf Me.c1TDBGridEngeDesenhista_OnAddNew
        AddHandler Me.c1TDBGridEngeMaterialTipo.OnAddNew, AddressOf Me.c1TDBGridEngeMaterialTipo_OnAddNew
        ' The material grid also reacts to cell edits, keeping column 45 in step with column 44.
        AddHandler Me.c1TDBGridEngeMaterialTipo.AfterColUpdate, AddressOf Me.c1TDBGridEngeMaterialTipo_AfterColUpdate
        AddHandler Me.c1TDBGridComlAmbientes.OnAddNew, AddressOf Me.c1TDBGridComlAmbientes_OnAddNew

        ' Grid and navigator name the same DataSet and table. The table name must match the one
        ' used in Preenche, or the binding finds no such table.
        c1TDBGridEngeAplicacao.SetDataBinding(ds, "enge_aplicacao")
        NavEnge_aplicacao.SetDataBinding(ds, "enge_aplicacao")

        ' Columns are found by name, so these names must match the columns returned by the
        ' adapter's select; a name that is absent throws and stops Load partway through setup.
        c1TDBGridEngeAplicacao.Columns("codigo").Caption = "Código"
        c1TDBGridEngeAplicacao.Columns("descricao").Caption = "Descrição"
        c1TDBGridEngeAplicacao.Columns("ativo").Caption = "Ativo"

        Cols = c1TDBGridEngeAplicacao.Splits(0).DisplayColumns
        ' ExtendRightColumn lets the last visible column stretch to the grid's right edge.
        c1TDBGridEngeAplicacao.ExtendRightColumn = True
        Cols("codigo").Width = 80
        Cols("descricao").Width = 250
        Cols("ativo").Width = 80


        ' The code column is read-only in the grid, so existing keys cannot be retyped; none of
        ' the OnAddNew handlers in this class writes it for new rows.
        Cols("codigo").Locked = True

        ' The ativo column shows a combo that maps stored values to labels: a row holding "S"
        ' displays "Sim", and picking "Não" stores "N".
        Dim vilAplicacao As C1.Win.C1TrueDBGrid.ValueItems = c1TDBGridEngeAplicacao.Columns("ativo").ValueItems
        vilAplicacao.Presentation = C1.Win.C1TrueDBGrid.PresentationEnum.ComboBox

        vilAplicacao.Values.Clear()
        vilAplicacao.Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("N", "Não"))
        vilAplicacao.Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("S", "Sim"))
        ' With Translate on, the grid displays the label while the DataRow keeps the short stored
        ' value.
        vilAplicacao.Translate = True
        ' ButtonAlways shows the drop-down button on every row, not only in the cell being edited.
        c1TDBGridEngeAplicacao.Splits(0).DisplayColumns("ativo").ButtonAlways = True

        c1TDBGridEngeTipoProtecao.SetDataBinding(ds, "enge_tipo_protecao")
        NavEnge_tipo_protecao.SetDataBinding(ds, "enge_tipo_protecao")

        c1TDBGridEngeTipoProtecao.Columns("codigo").Caption = "Código"
        c1TDBGridEngeTipoProtecao.Columns("descricao").Caption = "Descrição"

        Cols = c1TDBGridEngeTipoProtecao.Splits(0).DisplayColumns()
        c1TDBGridEngeTipoProtecao.ExtendRightColumn = True
        Cols("codigo").Width = 80
        Cols("descricao").Width = 250

        Cols("codigo").Locked = True

        'Laudo Inspeção
        c1TDBGridEngeLaudoInspecao.SetDataBinding(ds, "enge_laudo_inspecao")
        NavEnge_laudo_inspecao.SetDataBinding(ds, "enge_laudo_inspecao")

        c1TDBGridEngeLaudoInspecao.Columns("codigo").Caption = "Código"
        c1TDBGridEngeLaudoInspecao.Columns("descricao").Caption = "Descrição"

        Cols = c1TDBGridEngeLaudoInspecao.Splits(0).DisplayColumns
        c1TDBGridEngeLaudoInspecao.ExtendRightColumn = True
        Cols("codigo").Width = 80
        Cols("descricao").Width = 250
        ' The empresa column stays in the DataTable and is still sent to the database by the
        ' adapter; it is only hidden from view.
        Cols("empresa").Visible = False


        Cols("codigo").Locked = True

        'Medidas
        c1TDBGridEngeMedidas.SetDataBinding(ds, "enge_medidas")
        NavEnge_medidas.SetDataBinding(ds, "enge_medidas")

        c1TDBGridEngeMedidas.Columns("codigo").Caption = "Código"
        c1TDBGridEngeMedidas.Columns("descricao").Caption = "Descrição"

        Cols = c1TDBGridEngeMedidas.Splits(0).DisplayColumns
        c1TDBGridEngeMedidas.ExtendRightColumn = True
        Cols("codigo").Width = 80
        Cols("descricao").Width = 250

        Cols("codigo").Locked = True
        'Não conformidade
        c1TDBGridEngeNaoConformidade.SetDataBinding(ds, "enge_nao_conformidade")
        NavEnge_nao_conformidade.SetDataBinding(ds, "enge_nao_conformidade")

        c1TDBGridEngeNaoConformidade.Columns("codigo").Caption = "Código"
        c1TDBGridEngeNaoConformidade.Columns("descricao").Caption = "Descrição"

        Cols = c1TDBGridEngeNaoConformidade.Splits(0).DisplayColumns
        c1TDBGridEngeNaoConformidade.ExtendRightColumn = True
        Cols("codigo").Width = 80
        Cols("descricao").Width = 250

        Cols("codigo").Locked = True
        Cols("empresa").Visible = False

        'Situação da OP
        c1TDBGridEngeOpSituacao.SetDataBinding(ds, "enge_op_situacao")
        NavEnge_op_situacao.SetDataBinding(ds, "enge_op_situacao")

        c1TDBGridEngeOpSituacao.Columns("codigo").Caption = "Código"
        c1TDBGridEngeOpSituacao.Columns("descricao").Caption = "Descrição"

        Cols = c1TDBGridEngeOpSituacao.Splits(0).DisplayColumns
        c1TDBGridEngeOpSituacao.ExtendRightColumn = True
        Cols("codigo").Width = 80
        Cols("descricao").Width = 250

        Cols("codigo").Locked = True

        'Motivo Parada
        c1TDBGridEngeParaMotivo.SetDataBinding(ds, "enge_parada_motivo")
        NavEnge_parada_motivo.SetDataBinding(ds, "enge_parada_motivo")

        c1TDBGridEngeParaMotivo.Columns("codigo").Caption = "Código"
        c1TDBGridEngeParaMotivo.Columns("descricao").Caption = "Descrição"

        Cols = c1TDBGridEngeParaMotivo.Splits(0).DisplayColumns
        c1TDBGridEngeParaMotivo.ExtendRightColumn = True
        Cols("codigo").Width = 80
        Cols("descricao").Width = 250

        Cols("codigo").Locked = True

        'Defeito
        c1TDBGridEngeDefeito.SetDataBinding(ds, "enge_defeito")
        Nav_enge_defeito.SetDataBinding(ds, "enge_defeito")

        c1TDBGridEngeDefeito.Columns("codigo").Caption = "Código"
        c1TDBGridEngeDefeito.Columns("descricao").Caption = "Descrição"

        Cols = c1TDBGridEngeDefeito.Splits(0).DisplayColumns
        c1TDBGridEngeDefeito.ExtendRightColumn = True
        Cols("codigo").Width = 80
        Cols("descricao").Width = 250

        Cols("codigo").Locked = True

        'Desenhista
        c1TDBGridEngeDesenhista.SetDataBinding(ds, "enge_desenhista")
        Nav_enge_desenhista.SetDataBinding(ds, "enge_desenhista")
        c1TDBGridEngeDesenhista.Columns("codigo").Caption = "Código"
        c1TDBGridEngeDesenhista.Columns("nome").Caption = "Nome"
        c1TDBGridEngeDesenhista.Columns("ativo").Caption = "Ativo"

        Cols = c1TDBGridEngeDesenhista.Splits(0).DisplayColumns
        c1TDBGridEngeDesenhista.ExtendRightColumn = True
        Cols("codigo").Width = 80
        Cols("nome").Width = 250
        Cols("ativo").Width = 80


        Dim vilDesenhista As C1.Win.C1TrueDBGrid.ValueItems = c1TDBGridEngeDesenhista.Columns("ativo").ValueItems
        vilDesenhista.Presentation = C1.Win.C1TrueDBGrid.PresentationEnum.ComboBox

        vilDesenhista.Values.Clear()
        vilDesenhista.Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("N", "Não"))
        vilDesenhista.Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("S", "Sim"))
        vilDesenhista.Translate = True
        c1TDBGridEngeDesenhista.Splits(0).DisplayColumns("ativo").ButtonAlways = True

        'Solução
        c1TDBGridEngeSolucao.SetDataBinding(ds, "enge_solucao")
        Nav_enge_solucao.SetDataBinding(ds, "enge_solucao")

        c1TDBGridEngeSolucao.Columns("codigo").Caption = "Código"
        c1TDBGridEngeSolucao.Columns("descricao").Caption = "Descrição"

        Cols = c1TDBGridEngeSolucao.Splits(0).DisplayColumns
        c1TDBGridEngeSolucao.ExtendRightColumn = True
        Cols("codigo").Width = 80
        Cols("descricao").Width = 250
        Cols("codigo").Locked = True
        Cols("empresa").Visible = False

        'Ação preventiva
        c1TDBGridEngeAcaoPreventiva.SetDataBinding(ds, "enge_acao_preventiva")
        Nav_enge_acao_preventiva.SetDataBinding(ds, "enge_acao_preventiva")

        c1TDBGridEngeAcaoPreventiva.Columns("codigo").Caption = "Código"
        c1TDBGridEngeAcaoPreventiva.Columns("descricao").Caption = "Descrição"

        Cols = c1TDBGridEngeAcaoPreventiva.Splits(0).DisplayColumns
        c1TDBGridEngeAcaoPreventiva.ExtendRightColumn = True
        Cols("codigo").Width = 80
        Cols("descricao").Width = 250
        Cols("codigo").Locked = True
        Cols("empresa").Visible = False

        'Disposição
        c1TDBGridEngeDisposicao.SetDataBinding(ds, "enge_disposicao")
        NavEnge_disposicao.SetDataBinding(ds, "enge_disposicao")
        c1TDBGridEngeDisposicao.Columns("codigo").Caption = "Código"
        c1TDBGridEngeDisposicao.Columns("descricao").Caption = "Descrição"
        c1TDBGridEngeDisposicao.Columns("controle").Caption = "Controle"

        Cols = c1TDBGridEngeDisposicao.Splits(0).DisplayColumns
        c1TDBGridEngeDisposicao.ExtendRightColumn = True
        Cols("codigo").Width = 80
        Cols("descricao").Width = 250
        Cols("controle").Width = 100

        Cols("codigo").Locked = True
        Cols("empresa").Visible = False


        ' The same alignment is applied to both the cells and the header of the controle column.
        Cols("controle").Style.HorizontalAlignment = CType(1, Global.C1.Win.C1TrueDBGrid.AlignHorzEnum)
        Cols("controle").HeadingStyle.HorizontalAlignment = CType(1, Global.C1.Win.C1TrueDBGrid.AlignHorzEnum)

        ' The controle combo maps stored codes "1", "2" and "3" to Retrabalho, Sucatear and
        ' Aceitar. For example, a row holding "2" displays Sucatear, and choosing Aceitar stores
        ' "3".
        Dim vilDisposicao As C1.Win.C1TrueDBGrid.ValueItems = c1TDBGridEngeDisposicao.Columns("controle").ValueItems
        vilDisposicao.Presentation = C1.Win.C1TrueDBGrid.PresentationEnum.ComboBox

        vilDisposicao.Values.Clear()
        vilDisposicao.Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("1", "Retrabalho"))
        vilDisposicao.Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("2", "Sucatear"))
        vilDisposicao.Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("3", "Aceitar"))
        vilDisposicao.Translate = True
        c1TDBGridEngeDisposicao.Splits(0).DisplayColumns("controle").ButtonAlways = True

        'Material
        c1TDBGridEngeMaterialTipo.SetDataBinding(ds, "enge_material_tipo")
        Nav_enge_material_tipo.SetDataBinding(ds, "enge_material_tipo")

        c1TDBGridEngeMaterialTipo.Columns("codigo").Caption = "Código"
        c1TDBGridEngeMaterialTipo.Columns("descricao").Caption = "Descrição"
        c1TDBGridEngeMaterialTipo.Columns("sequencia").Caption = "Sequência"
        c1TDBGridEngeMaterialTipo.Columns("codigo_internacional").Caption = "Código Internacional"
        c1TDBGridEngeMaterialTipo.Columns("data_inativo").Caption = "Data Inativo"
        c1TDBGridEngeMaterialTipo.Columns("ativo").Caption = "Ativo"

        ' After the basic fields, each analysed element has a minimum and a maximum column,
        ' followed by ten numbered dureza ranges that are also minimum/maximum pairs.
        c1TDBGridEngeMaterialTipo.Columns("dureza").Caption = "Dureza"
        c1TDBGridEngeMaterialTipo.Columns("aq_c_minima").Caption = "An.Quim.C Min"
        c1TDBGridEngeMaterialTipo.Columns("aq_c_maxima").Caption = "An.Quim.C Max"
        c1TDBGridEngeMaterialTipo.Columns("aq_mn_minima").Caption = "An.Quim.Mn Min"
        c1TDBGridEngeMaterialTipo.Columns("aq_mn_maxima").Caption = "An.Quim.Mn Max"
        c1TDBGridEngeMaterialTipo.Columns("aq_si_minima").Caption = "An.Quim.Si Min"
        c1TDBGridEngeMaterialTipo.Columns("aq_si_maxima").Caption = "An.Quim.Si Max"
        c1TDBGridEngeMaterialTipo.Columns("aq_p_minima").Caption = "An.Quim.P Min"
        c1TDBGridEngeMaterialTipo.Columns("aq_p_maxima").Caption = "An.Quim.P Max"
        c1TDBGridEngeMaterialTipo.Columns("aq_s_minima").Caption = "An.Quim.S Min"
        c1TDBGridEngeMaterialTipo.Columns("aq_s_maxima").Caption = "An.Quim.S Max"
        c1TDBGridEngeMaterialTipo.Columns("aq_cr_minima").Caption = "An.Quim.Cr Min"
        c1TDBGridEngeMaterialTipo.Columns("aq_cr_maxima").Caption = "An.Quim.Cr Max"
        c1TDBGridEngeMaterialTipo.Columns("aq_ni_minima").Caption = "An.Quim.Ni Min"
        c1TDBGridEngeMaterialTipo.Columns("aq_ni_maxima").Caption = "An.Quim.Ni Max"
        c1TDBGridEngeMaterialTipo.Columns("aq_mo_minima").Caption = "An.Quim.Mo Min"
        c1TDBGridEngeMaterialTipo.Columns("aq_mo_maxima").Caption = "An.Quim.Mo Max"
        c1TDBGridEngeMaterialTipo.Columns("aq_v_minima").Caption = "An.Quim.V Min"
        c1TDBGridEngeMaterialTipo.Columns("aq_v_maxima").Caption = "An.Quim.V Max"
        c1TDBGridEngeMaterialTipo.Columns("dureza_01_minima").Caption = "Dureza 01 Min"
        c1TDBGridEngeMaterialTipo.Columns("dureza_01_maxima").Caption = "Dureza 01 Max"
        c1TDBGridEngeMaterialTipo.Columns("dureza_02_minima").Caption = "Dureza 02 Min"
        c1TDBGridEngeMaterialTipo.Columns("dureza_02_maxima").Caption = "Dureza 02 Max"
        c1TDBGridEngeMaterialTipo.Columns("dureza_03_minima").Caption = "Dureza 03 Min"
        c1TDBGridEngeMaterialTipo.Columns("dureza_03_maxima").Caption = "Dureza 03 Max"
        c1TDBGridEngeMaterialTipo.Columns("dureza_04_minima").Caption = "Dureza 04 Min"
        c1TDBGridEngeMaterialTipo.Columns("dureza_04_maxima").Caption = "Dureza 04 Max"
        c1TDBGridEngeMaterialTipo.Columns("dureza_05_minima").Caption = "Dureza 05 Min"
        c1TDBGridEngeMaterialTipo.Columns("dureza_05_maxima").Caption = "Dureza 05 Max"
        c1TDBGridEngeMaterialTipo.Columns("dureza_06_minima").Caption = "Dureza 06 Min"
        c1TDBGridEngeMaterialTipo.Columns("dureza_06_maxima").Caption = "Dureza 06 Max"
        c1TDBGridEngeMaterialTipo.Columns("dureza_07_minima").Caption = "Dureza 07 Min"
        c1TDBGridEngeMaterialTipo.Columns("dureza_07_maxima").Caption = "Dureza 07 Max"
        c1TDBGridEngeMaterialTipo.Columns("dureza_08_minima").Caption = "Dureza 08 Min"
        c1TDBGridEngeMaterialTipo.Columns("dureza_08_maxima").Caption = "Dureza 08 Max"
        c1TDBGridEngeMaterialTipo.Columns("dureza_09_minima").Caption = "Dureza 09 Min"
        c1TDBGridEngeMaterialTipo.Columns("dureza_09_maxima").Caption = "Dureza 09 Max"
        c1TDBGridEngeMaterialTipo.Columns("dureza_10_minima").Caption = "Dureza 10 Min"
        c1TDBGridEngeMaterialTipo.Columns("dureza_10_maxima").Caption = "Dureza 10 Max"

        ' Cols now points at the material grid's columns, so the widths below apply only to it.
        Cols = c1TDBGridEngeMaterialTipo.Splits(0).DisplayColumns
        Cols("codigo").Width = 80
        Cols("descricao").Width = 250
        Cols("ativo").Width = 80
        Cols("sequencia").Width = 80
        Cols("codigo_internacional").Width = 150
        Cols("data_inativo").Width = 90
        Cols("dureza").Width = 100
        ' Every min/max column gets the same width of 110.
        Cols("aq_c_minima").Width = 110
        Cols("aq_c_maxima").Width = 110
        Cols("aq_mn_minima").Width = 110
        Cols("aq_mn_maxima").Width = 110
        Cols("aq_si_minima").Width = 110
        Cols("aq_si_maxima").Width = 110
        Cols("aq_p_minima").Width = 110
        Cols("aq_p_maxima").Width = 110
        Cols("aq_s_minima").Width = 110
        Cols("aq_s_maxima").Width = 110
        Cols("aq_cr_minima").Width = 110
        Cols("aq_cr_maxima").Width = 110
        Cols("aq_ni_minima").Width = 110
        Cols("aq_ni_maxima").Width = 110
        Cols("aq_v_minima").Width = 110
        Cols("aq_v_maxima").Width = 110
        Cols("dureza_01_minima").Width = 110
        Cols("dureza_01_maxima").Width = 110
        Cols("dureza_02_minima").Width = 110
        Cols("dureza_02_maxima").Width = 110
        Cols("dureza_03_minima").Width = 110
        Cols("dureza_03_maxima").Width = 110
        Cols("dureza_04_minima").Width = 110
        Cols("dureza_04_maxima").Width = 110
        Cols("dureza_05_minima").Width = 110
        Cols("dureza_05_maxima").Width = 110
        Cols("dureza_06_minima").Width = 110
        Cols("dureza_06_maxima").Width = 110
        Cols("dureza_07_minima").Width = 110
        Cols("dureza_07_maxima").Width = 110
        Cols("dureza_08_minima").Width = 110
        Cols("dureza_08_maxima").Width = 110
        Cols("dureza_09_minima").Width = 110
        Cols("dureza_09_maxima").Width = 110
        Cols("dureza_10_minima").Width = 110
        Cols("dureza_10_maxima").Width = 110

        ' The company column is hidden here as well and still written with the row.
        Cols("empresa").Visible = False


        ' The same N/S combo used on the aplicacao and desenhista grids.
        Dim vilMaterialTipo As C1.Win.C1TrueDBGrid.ValueItems = c1TDBGridEngeMaterialTipo.Columns("ativo").ValueItems
        vilMaterialTipo.Presentation = C1.Win.C1TrueDBGrid.PresentationEnum.ComboBox

        vilMaterialTipo.Values.Clear()
        vilMaterialTipo.Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("N", "Não"))
        vilMaterialTipo.Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("S", "Sim"))
        vilMaterialTipo.Translate = True
        c1TDBGridEngeMaterialTipo.Splits(0).DisplayColumns("ativo").ButtonAlways = True

        'Grau Dificuldade

        c1TDBGridEngeGrauDificuldade.SetDataBinding(ds, "enge_grau_dificuldade")
        Nav_enge_grau_dificuldade.SetDataBinding(ds, "enge_grau_dificuldade")

        c1TDBGridEngeGrauDificuldade.Columns("codigo").Caption = "Código"
        c1TDBGridEngeGrauDificuldade.Columns("descricao").Caption = "Descrição"

        Cols = c1TDBGridEngeGrauDificuldade.Splits(0).DisplayColumns
        c1TDBGridEngeGrauDificuldade.ExtendRightColumn = True
        Cols("codigo").Width = 80
        Cols("descricao").Width = 250
        Cols("codigo").Locked = True

        'Ambientes

        c1TDBGridComlAmbientes.SetDataBinding(ds, "coml_ambientes")
        Nav_coml_ambientes.SetDataBinding(ds, "coml_ambientes")

        ' The key column of coml_ambientes is "ambiente", captioned Código like the other grids'
        ' codigo columns and locked the same way.
        c1TDBGridComlAmbientes.Columns("ambiente").Caption = "Código"
        c1TDBGridComlAmbientes.Columns("descricao").Caption = "Descrição"

        Cols = c1TDBGridComlAmbientes.Splits(0).DisplayColumns
        c1TDBGridComlAmbientes.ExtendRightColumn = True
        Cols("ambiente").Width = 80
        Cols("descricao").Width = 250
        Cols("ambiente").Locked = True
        Cols("empresa").Visible = False

    End Sub
    ''' <summary>
    ''' Reloads every table from the database. Each table is cleared first because Fill adds the
    ''' fetched rows to an existing table; without Clear, rows would appear twice, or be merged into
    ''' the old rows when the table has a primary key. Clear keeps the table objects, so grid and
    ''' navigator bindings stay attached. Unsaved edits are dropped without asking. If a reload
    ''' fails, Preenche shows its message and sets sair, but the form stays open.
    ''' </summary>
    Private Sub BtRefresh_Click(ByVal sender As Object, ByVal e As EventArgs)
        ds.Tables("enge_aplicacao").Clear()
        ds.Tables("enge_tipo_protecao").Clear()
        ds.Tables("enge_laudo_inspecao").Clear()
        ds.Tables("enge_medidas").Clear()
        ds.Tables("enge_nao_conformidade").Clear()
        ds.Tables("enge_op_situacao").Clear()
        ds.Tables("enge_parada_motivo").Clear()
        ds.Tables("enge_defeito").Clear()
        ds.Tables("enge_solucao").Clear()
        ds.Tables("enge_acao_preventiva").Clear()
        ds.Tables("enge_desenhista").Clear()
        ds.Tables("enge_disposicao").Clear()
        ds.Tables("enge_material_tipo").Clear()
        ds.Tables("enge_grau_dificuldade").Clear()
        ds.Tables("coml_ambientes").Clear()
        Preenche()
    End Sub
    ''' <summary>
    ''' Asks before saving, with No preselected (Button2). An exception from Gravar, such as a
    ''' database error during Update, is caught and shown here, and the form stays open with
    ''' whatever changes were not yet written.
    ''' </summary>
    Private Sub BtGravar_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim opc As DialogResult = DialogResult.No
            opc = MessageBox.Show("Deseja gravar?", "Salvar Cadastro", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If opc = DialogResult.Yes Then
                Gravar()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "ERRO: ", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' UpdateData commits the edit pending in each grid's current row to the bound DataRow. Without
    ''' it, GetChanges and Update would not see a value the user has typed but not yet left. Every
    ''' grid must already exist, so this only works after Load has reached grid creation.
    ''' </summary>
    Private Sub AtualizarGrade()
        c1TDBGridEngeAplicacao.UpdateData()
        c1TDBGridEngeTipoProtecao.UpdateData()
        c1TDBGridEngeLaudoInspecao.UpdateData()
        c1TDBGridEngeMedidas.UpdateData()
        c1TDBGridEngeNaoConformidade.UpdateData()
        c1TDBGridEngeOpSituacao.UpdateData()
        c1TDBGridEngeParaMotivo.UpdateData()
        c1TDBGridEngeDefeito.UpdateData()
        c1TDBGridEngeSolucao.UpdateData()
        c1TDBGridEngeAcaoPreventiva.UpdateData()
        c1TDBGridEngeDesenhista.UpdateData()
        c1TDBGridEngeDisposicao.UpdateData()
        c1TDBGridEngeMaterialTipo.UpdateData()
        c1TDBGridEngeGrauDificuldade.UpdateData()
        c1TDBGridComlAmbientes.UpdateData()
    End Sub

    ''' <summary>
    ''' Writes each table through its own adapter in a fixed order, then accepts the changes
    ''' locally. Tables are written separately. If the fifth table (enge_nao_conformidade) throws,
    ''' the first four are already written and accepted, while the fifth and later tables keep their
    ''' pending changes. The exception then goes to the caller's Catch, skipping the refresh and the
    ''' success message.
    ''' </summary>
    Private Sub Gravar()
        adapterEngeAplicacao.Update(ds.Tables("enge_aplicacao"))
        ' Update already marks the rows it writes as unchanged. AcceptChanges is reached only when
        ' Update returned without throwing, so each table ends with no pending changes before the
        ' next one is written.
        ds.Tables("enge_aplicacao").AcceptChanges()

        adapterEngeTipoProtecao.Update(ds.Tables("enge_tipo_protecao"))
        ds.Tables("enge_tipo_protecao").AcceptChanges()

        adapterEngeLaudoInspecao.Update(ds.Tables("enge_laudo_inspecao"))
        ds.Tables("enge_laudo_inspecao").AcceptChanges()

        adapterEngeMedidas.Update(ds.Tables("enge_medidas"))
        ds.Tables("enge_medidas").AcceptChanges()

        adapterEngeNaoConformidade.Update(ds.Tables("enge_nao_conformidade"))
        ds.Tables("enge_nao_conformidade").AcceptChanges()

        adapterEngeOpSituacao.Update(ds.Tables("enge_op_situacao"))
        ds.Tables("enge_op_situacao").AcceptChanges()

        adapterEngeParaMotivo.Update(ds.Tables("enge_parada_motivo"))
        ds.Tables("enge_parada_motivo").AcceptChanges()

        adapterEngeDefeito.Update(ds.Tables("enge_defeito"))
        ds.Tables("enge_defeito").AcceptChanges()

        adapterEngeSolucao.Update(ds.Tables("enge_solucao"))
        ds.Tables("enge_solucao").AcceptChanges()

        adapterEngeAcaoPreventiva.Update(ds.Tables("enge_acao_preventiva"))
        ds.Tables("enge_acao_preventiva").AcceptChanges()

        adapterEngeDesenhista.Update(ds.Tables("enge_desenhista"))
        ds.Tables("enge_desenhista").AcceptChanges()

        adapterEngeDisposicao.Update(ds.Tables("enge_disposicao"))
        ds.Tables("enge_disposicao").AcceptChanges()

        adapterEngeMaterialTipo.Update(ds.Tables("enge_material_tipo"))
        ds.Tables("enge_material_tipo").AcceptChanges()

        adapterEngeGrauDificuldade.Update(ds.Tables("enge_grau_dificuldade"))
        ds.Tables("enge_grau_dificuldade").AcceptChanges()

        adapterComlAmbientes.Update(ds.Tables("coml_ambientes"))
        ds.Tables("coml_ambientes").AcceptChanges()

        ' Once every table is written, all of them are cleared and reloaded, so the grids show the
        ' rows as the database now holds them.
        BtRefresh_Click(Nothing, Nothing)
        MessageBox.Show("Cadastro salvo com sucesso")
    End Sub
    ''' <summary>
    ''' Fills each table inside its own Try, so one failing table does not keep the others from
    ''' loading. Example: if enge_defeito and coml_ambientes throw, two messages appear, the other
    ''' thirteen tables load, and sair becomes True, which makes Load close the form. When called
    ''' from BtRefresh_Click after Clear, the same blocks refill the emptied tables.
    ''' </summary>
    Private Sub Preenche()
        Try
            adapterEngeAplicacao.Fill(ds, "enge_aplicacao")
        Catch ex As Exception
            MessageBox.Show("Problemas com a tabela enge_aplicacao. Por favor contacte o suporte. Erro retornado: " & ex.ToString)
            Me.sair = True
        End Try
        Try
            adapterEngeTipoProtecao.Fill(ds, "enge_tipo_protecao")
        Catch ex As Exception
            MessageBox.Show("Problemas com a tabela enge_tipo_protecao. Por favor contacte o suporte. Erro retornado: " & ex.ToString)
            Me.sair = True
        End Try
        Try
            adapterEngeLaudoInspecao.Fill(ds, "enge_laudo_inspecao")
        Catch ex As Exception
            MessageBox.Show("Problemas com a tabela enge_laudo_inspecao. Por favor contacte o suporte. Erro retornado: " & ex.ToString)
            Me.sair = True
        End Try
        Try
            adapterEngeMedidas.Fill(ds, "enge_medidas")
        Catch ex As Exception
            MessageBox.Show("Problemas com a tabela enge_medidas. Por favor contacte o suporte. Erro retornado: " & ex.ToString)
            Me.sair = True
        End Try
        Try
            adapterEngeNaoConformidade.Fill(ds, "enge_nao_conformidade")
        Catch ex As Exception
            MessageBox.Show("Problemas com a tabela enge_nao_conformidade. Por favor contacte o suporte. Erro retornado: " & ex.ToString)
            Me.sair = True
        End Try
        Try
            adapterEngeOpSituacao.Fill(ds, "enge_op_situacao")
        Catch ex As Exception
            MessageBox.Show("Problemas com a tabela enge_op_situacao. Por favor contacte o suporte. Erro retornado: " & ex.ToString)
            Me.sair = True
        End Try
        Try
            adapterEngeParaMotivo.Fill(ds, "enge_parada_motivo")
        Catch ex As Exception
            MessageBox.Show("Problemas com a tabela enge_parada_motivo. Por favor contacte o suporte. Erro retornado: " & ex.ToString)
            Me.sair = True
        End Try
        Try
            adapterEngeDefeito.Fill(ds, "enge_defeito")
        Catch ex As Exception
            MessageBox.Show("Problemas com a tabela enge_defeito. Por favor contacte o suporte. Erro retornado: " & ex.ToString)
            Me.sair = True
        End Try
        Try
            adapterEngeSolucao.Fill(ds, "enge_solucao")
        Catch ex As Exception
            MessageBox.Show("Problemas com a tabela enge_solucao. Por favor contacte o suporte. Erro retornado: " & ex.ToString)
            Me.sair = True
        End Try
        Try
            adapterEngeAcaoPreventiva.Fill(ds, "enge_acao_preventiva")
        Catch ex As Exception
            MessageBox.Show("Problemas com a tabela enge_acao_preventiva. Por favor contacte o suporte. Erro retornado: " & ex.ToString)
            Me.sair = True
        End Try
        Try
            adapterEngeDesenhista.Fill(ds, "enge_desenhista")
        Catch ex As Exception
            MessageBox.Show("Problemas com a tabela enge_desenhista. Por favor contacte o suporte. Erro retornado: " & ex.ToString)
            Me.sair = True
        End Try
        Try
            adapterEngeDisposicao.Fill(ds, "enge_disposicao")
        Catch ex As Exception
            MessageBox.Show("Problemas com a tabela enge_disposicao. Por favor contacte o suporte. Erro retornado: " & ex.ToString)
            Me.sair = True
        End Try
        Try
            adapterEngeMaterialTipo.Fill(ds, "enge_material_tipo")
        Catch ex As Exception
            MessageBox.Show("Problemas com a tabela enge_material_tipo. Por favor contacte o suporte. Erro retornado: " & ex.ToString)
            Me.sair = True
        End Try
        Try
            adapterEngeGrauDificuldade.Fill(ds, "enge_grau_dificuldade")
        Catch ex As Exception
            MessageBox.Show("Problemas com a tabela enge_grau_dificuldade. Por favor contacte o suporte. Erro retornado: " & ex.ToString)
            Me.sair = True
        End Try
        Try
            adapterComlAmbientes.Fill(ds, "coml_ambientes")
        Catch ex As Exception
            MessageBox.Show("Problemas com a tabela coml_ambientes. Por favor contacte o suporte. Erro retornado: " & ex.ToString)
            Me.sair = True
        End Try
    End Sub
    ''' <summary>
    ''' Saving must be offered before the DataSet is disposed, because VerificaGravacao reads it and
    ''' Gravar writes from it.
    ''' </summary>
    Private Sub FormTabelasPCP_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        VerificaGravacao()
        ds.Dispose()
    End Sub

    ''' <summary>
    ''' Writes the current company code into the first column (index 0) of the row being added and
    ''' commits it at once with UpdateData, so the new row holds that value before the user types.
    ''' The index is positional, so changing the column order of the select would move the value to
    ''' another column.
    ''' </summary>
    Private Sub c1TDBGridEngeLaudoInspecao_OnAddNew(ByVal sender As Object, ByVal e As EventArgs)
        c1TDBGridEngeLaudoInspecao.Item(c1TDBGridEngeLaudoInspecao.Row, 0) = BelvebexConecta.Default.CodigoEmpresa
        c1TDBGridEngeLaudoInspecao.UpdateData()
    End Sub
    Private Sub c1TDBGridEngeNaoConformidade_OnAddNew(ByVal sender As Object, ByVal e As EventArgs)
        c1TDBGridEngeNaoConformidade.Item(c1TDBGridEngeNaoConformidade.Row, 0) = BelvebexConecta.Default.CodigoEmpresa
        c1TDBGridEngeNaoConformidade.UpdateData()
    End Sub
    Private Sub c1TDBGridEngeAcaoPreventiva_OnAddNew(ByVal sender As Object, ByVal e As EventArgs)
        c1TDBGridEngeAcaoPreventiva.Item(c1TDBGridEngeAcaoPreventiva.Row, 0) = BelvebexConecta.Default.CodigoEmpresa
        c1TDBGridEngeAcaoPreventiva.UpdateData()
    End Sub
    Private Sub c1TDBGridEngeSolucao_OnAddNew(ByVal sender As Object, ByVal e As EventArgs)
        c1TDBGridEngeSolucao.Item(c1TDBGridEngeSolucao.Row, 0) = BelvebexConecta.Default.CodigoEmpresa
        c1TDBGridEngeSolucao.UpdateData()
    End Sub
    ''' <summary>
    ''' Besides the company code at index 0, a new disposicao row gets 1 at index 2.
    ''' </summary>
    Private Sub c1TDBGridEngeDisposicao_OnAddNew(ByVal sender As Object, ByVal e As EventArgs)
        c1TDBGridEngeDisposicao.Item(c1TDBGridEngeDisposicao.Row, 0) = BelvebexConecta.Default.CodigoEmpresa
        c1TDBGridEngeDisposicao.Item(c1TDBGridEngeDisposicao.Row, 2) = 1
        c1TDBGridEngeDisposicao.UpdateData()
    End Sub
    ''' <summary>
    ''' New rows here get "S" at index 1, one of the two stored values offered by the grid's N/S
    ''' combo.
    ''' </summary>
    Private Sub c1TDBGridEngeAplicacao_OnAddNew(ByVal sender As Object, ByVal e As EventArgs)
        c1TDBGridEngeAplicacao.Item(c1TDBGridEngeAplicacao.Row, 1) = "S"
        c1TDBGridEngeAplicacao.UpdateData()
    End Sub
    Private Sub c1TDBGridEngeDesenhista_OnAddNew(ByVal sender As Object, ByVal e As EventArgs)
        c1TDBGridEngeDesenhista.Item(c1TDBGridEngeDesenhista.Row, 1) = "S"
        c1TDBGridEngeDesenhista.UpdateData()
    End Sub
    ''' <summary>
    ''' New material rows get the company code at index 0 and "S" at index 44; the AfterColUpdate
    ''' handler below watches that same index 44.
    ''' </summary>
    Private Sub c1TDBGridEngeMaterialTipo_OnAddNew(ByVal sender As Object, ByVal e As EventArgs)
        c1TDBGridEngeMaterialTipo.Item(c1TDBGridEngeMaterialTipo.Row, 0) = BelvebexConecta.Default.CodigoEmpresa
        c1TDBGridEngeMaterialTipo.Item(c1TDBGridEngeMaterialTipo.Row, 44) = "S"
        c1TDBGridEngeMaterialTipo.UpdateData()
    End Sub
    ''' <summary>
    ''' Ties column 45 to column 44. When an edit to column 44 leaves "N", column 45 is stamped with
    ''' the current date and time; any other value clears it to DBNull. Example: changing 44 from
    ''' "S" to "N" writes the current moment into 45, and changing it back to "S" empties 45. A null
    ''' in column 44 turns into an empty string, which also clears 45.
    ''' </summary>
    Private Sub c1TDBGridEngeMaterialTipo_AfterColUpdate(ByVal sender As System.Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs)
        If e.ColIndex = 44 Then
            If c1TDBGridEngeMaterialTipo.Item(c1TDBGridEngeMaterialTipo.Row, 44).ToString = "N" Then
                c1TDBGridEngeMaterialTipo.Item(c1TDBGridEngeMaterialTipo.Row, 45) = Date.Now
            Else
                c1TDBGridEngeMaterialTipo.Item(c1TDBGridEngeMaterialTipo.Row, 45) = DBNull.Value
            End If
        End If
    End Sub
    ''' <summary>
    ''' New ambientes rows get the current company code at index 0, committed at once.
    ''' </summary>
    Private Sub c1TDBGridComlAmbientes_OnAddNew(ByVal sender As Object, ByVal e As EventArgs)
        c1TDBGridComlAmbientes.Item(c1TDBGridComlAmbientes.Row, 0) = BelvebexConecta.Default.CodigoEmpresa
        c1TDBGridComlAmbientes.UpdateData()
    End Sub
    ''' <summary>
    ''' Disposes the form after it closes; the shared handler added in Default separately clears the
    ''' stored instance.
    ''' </summary>
    Private Sub FormTabelasPCP_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        Me.Dispose()
    End Sub
End Class
