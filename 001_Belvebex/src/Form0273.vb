' Keeps five financial lookup tables (crec_cobranca, crec_titulo_situacao, crec_alinea,
' cpag_titulo_tipo and cpag_bordero_forma_lancto) editable in one Windows form, each in its own
' grid with a navigator. On load, settings give the session, company and branch, and SFinanceiro
' supplies one Oracle adapter per table. Preenche then fills every table into the shared DataSet
' ds, and each grid and navigator binds to it. Every save button runs the same confirm, save and
' refresh path over all five tables. Every refresh button clears and refills all five, so the
' grids stay bound to the same DataTable objects for the form's lifetime.
Imports System.Data.OracleClient

Public Class Form0273
    ''' <summary>
    ''' Classe gets the session in Load and is later used both to build every grid and to print it.
    ''' </summary>
    Public Classe As New Global.ClasseBelvebex.ClasseBelvebex
    Public SFinanceiro As New Global.SFinanceiro.SFinanceiro
    Private ComboBelvebex As New Global.ComboBelvebex.ComboBelvebex
    ''' <summary>
    ''' One adapter per table, created in Load from the session. The same adapter fills its table in
    ''' Preenche and writes it back in Gravar, so its commands must match the table's columns.
    ''' </summary>
    Private adapterCrecCobranca As OracleDataAdapter
    Private adapterCrecTituloSituacao As OracleDataAdapter
    Private adapterCrecAlinea As OracleDataAdapter
    Private adapterCpagTituloTipo As OracleDataAdapter
    Private adapterCpagBorderoFormaLancto As OracleDataAdapter
    ''' <summary>
    ''' Reused by every region: each one reassigns it to its own grid's display columns before
    ''' styling, so a region that skipped that assignment would restyle the previous grid.
    ''' </summary>
    Private Cols As C1.Win.C1TrueDBGrid.C1DisplayColumnCollection
    Private sessao As String
    Private tituloPrograma As String = ""

    ''' <summary>
    ''' Read once in Load and passed unchanged to every print call.
    ''' </summary>
    Private _empresa As Integer
    Private _filial As Integer
    Private c1TDBGridCobranca As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Private c1TDBGridCpagBorderoFormaLancto As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Private c1TDBGridCpagTituloTipo As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Private c1TDBGridCrecAlinea As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Private c1TDBGridCrecTituloSituacao As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Private ComboBanco As C1.Win.C1TrueDBGrid.C1TrueDBDropdown
    ''' <summary>
    ''' Holds all five tables and is shared by the grids, navigators, Preenche, Gravar and
    ''' AtualizaTabelas. It is disposed in FormClosing.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Passed as the style to every CriaGrade call in Load.
    ''' </summary>
    Private MeuEstilo As Decimal = 1

    Private Sub Form0273_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Read before any adapter is built, because every SFinanceiro call here takes the session.
        sessao = BelvebexConecta.Default.Sessao
        Classe.Sessao = sessao
        _empresa = BelvebexConecta.Default.CodigoEmpresa
        _filial = BelvebexConecta.Default.CodigoFilial
        tituloPrograma = Belvebex.Default.DescricaoPrograma
        Me.Text = tituloPrograma

        adapterCrecCobranca = SFinanceiro.CREC_COBRANCA(sessao)
        ' Each adapter's :codigo parameter is set to DBNull.Value before the first Fill and never
        ' changed, so every later refresh runs the same query.
        adapterCrecCobranca.SelectCommand.Parameters(":codigo").Value = DBNull.Value

        adapterCrecTituloSituacao = SFinanceiro.CREC_TITULO_SITUACAO(sessao)
        adapterCrecTituloSituacao.SelectCommand.Parameters(":codigo").Value = DBNull.Value

        adapterCrecAlinea = SFinanceiro.CREC_ALINEA(sessao)
        adapterCrecAlinea.SelectCommand.Parameters(":codigo").Value = DBNull.Value

        adapterCpagTituloTipo = SFinanceiro.CPAG_TITULO_TIPO(sessao)
        adapterCpagTituloTipo.SelectCommand.Parameters(":codigo").Value = DBNull.Value

        adapterCpagBorderoFormaLancto = SFinanceiro.CPAG_BORDERO_FORMA_LANCTO(sessao)
        adapterCpagBorderoFormaLancto.SelectCommand.Parameters(":codigo").Value = DBNull.Value

        ' Preenche must run before the regions below, since they read tables and columns that only
        ' exist after Fill. When a Fill fails, Preenche only shows a message and the table is
        ' missing, so the form closes instead of setting up the grids.
        Preenche()
        ' DataSet table lookup by name falls back to a case-insensitive match, so "crec_cobranca"
        ' finds the table Preenche filled as "CREC_COBRANCA". If any one of the five tables is
        ' missing, no grid is set up.
        If ds.Tables("crec_cobranca") Is Nothing OrElse ds.Tables("crec_titulo_situacao") Is Nothing _
            OrElse ds.Tables("crec_alinea") Is Nothing OrElse ds.Tables("cpag_titulo_tipo") Is Nothing _
            OrElse ds.Tables("cpag_bordero_forma_lancto") Is Nothing Then
            ' Close is queued with BeginInvoke, so it runs after this Load handler has returned.
            Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
            Exit Sub
        End If

#Region "Tipo cobrança"

        ' Each region follows the same pattern: create the grid, place it in its panel, then bind
        ' both the grid and its navigator to the same DataTable so both work on the same rows.
        c1TDBGridCobranca = Classe.CriaGrade(MeuEstilo)
        painelTipoCobranca.Controls.Add(c1TDBGridCobranca)
        c1TDBGridCobranca.DataSource = ds.Tables("crec_cobranca")
        NavCREC_COBRANCA.DataSource = ds.Tables("crec_cobranca")

        c1TDBGridCobranca.Columns("codigo").Caption = "Código"
        c1TDBGridCobranca.Columns("nome").Caption = "Descrição"
        c1TDBGridCobranca.Columns("titulo_descontado").Caption = "Título descontado"

        c1TDBGridCobranca.ExtendRightColumn = True
        c1TDBGridCobranca.AllowAddNew = True
        c1TDBGridCobranca.AllowDelete = True
        c1TDBGridCobranca.AllowSort = True

        ' Indexes are display positions. The first column is right-aligned in cell and heading,
        ' and the second is left-aligned, so this depends on the column order the query returns.
        Cols = c1TDBGridCobranca.Splits.Item(0).DisplayColumns
        Cols.Item(0).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
        Cols.Item(1).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near
        Cols.Item(0).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
        Cols.Item(1).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near

        Cols("codigo").Width = 80
        Cols("nome").Width = 350
        Cols("titulo_descontado").Width = 150

        ' Every heading in every grid is painted red.
        Cols("codigo").HeadingStyle.ForeColor = Color.Red
        Cols("nome").HeadingStyle.ForeColor = Color.Red
        Cols("titulo_descontado").HeadingStyle.ForeColor = Color.Red

        ' The stored values stay "N"/"S" while the cell shows "Não"/"Sim" through Translate. The
        ' combo presentation offers just these two, and ButtonAlways below keeps its drop button
        ' visible outside edit mode.
        With c1TDBGridCobranca.Columns("titulo_descontado").ValueItems
            .Presentation = C1.Win.C1TrueDBGrid.PresentationEnum.ComboBox
            .Values.Clear()
            .Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("N", "Não"))
            .Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("S", "Sim"))
            .Translate = True
        End With
        c1TDBGridCobranca.Splits(0).DisplayColumns("titulo_descontado").ButtonAlways = True

        ' DataColumn.DefaultValue applies to rows added through the grid's add-new row. For
        ' example, a new collection type starts as "N" (shown "Não") until changed.
        ds.Tables("crec_cobranca").Columns("titulo_descontado").DefaultValue = "N"

        ComboBanco = ComboBelvebex.DropDownBanco(Classe.Sessao, BelvebexConecta.Default.MeuEstilo, _empresa, Me)

#End Region

#Region "Situação títulos receber"

        c1TDBGridCrecTituloSituacao = Classe.CriaGrade(MeuEstilo)
        painelGradeSituacaoTitulo.Controls.Add(c1TDBGridCrecTituloSituacao)
        c1TDBGridCrecTituloSituacao.DataSource = ds.Tables("crec_titulo_situacao")
        NavCrecTituloSituacao.DataSource = ds.Tables("crec_titulo_situacao")

        c1TDBGridCrecTituloSituacao.Columns("codigo").Caption = "Código"
        c1TDBGridCrecTituloSituacao.Columns("nome").Caption = "Descrição"
        c1TDBGridCrecTituloSituacao.Columns("permite_movto").Caption = "Permite movto"

        c1TDBGridCrecTituloSituacao.ExtendRightColumn = True
        c1TDBGridCrecTituloSituacao.AllowAddNew = True
        c1TDBGridCrecTituloSituacao.AllowDelete = True
        c1TDBGridCrecTituloSituacao.AllowSort = True

        Cols = c1TDBGridCrecTituloSituacao.Splits.Item(0).DisplayColumns
        Cols.Item(0).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
        Cols.Item(1).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near
        Cols.Item(0).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
        Cols.Item(1).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near

        Cols("codigo").Width = 80
        Cols("nome").Width = 350
        Cols("permite_movto").Width = 150

        Cols("nome").HeadingStyle.ForeColor = Color.Red
        Cols("codigo").HeadingStyle.ForeColor = Color.Red
        Cols("permite_movto").HeadingStyle.ForeColor = Color.Red

        With c1TDBGridCrecTituloSituacao.Columns("permite_movto").ValueItems
            .Presentation = C1.Win.C1TrueDBGrid.PresentationEnum.ComboBox
            .Values.Clear()
            .Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("N", "Não"))
            .Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("S", "Sim"))
            .Translate = True
        End With
        c1TDBGridCrecTituloSituacao.Splits(0).DisplayColumns("permite_movto").ButtonAlways = True

        ' New situation rows start with permite_movto "S", the opposite default from
        ' titulo_descontado above.
        ds.Tables("crec_titulo_situacao").Columns("permite_movto").DefaultValue = "S"

#End Region

#Region "Alíneas"

        c1TDBGridCrecAlinea = Classe.CriaGrade(MeuEstilo)
        painelGradeCrecAlineas.Controls.Add(c1TDBGridCrecAlinea)
        c1TDBGridCrecAlinea.DataSource = ds.Tables("crec_alinea")
        NavCrecAlineas.DataSource = ds.Tables("crec_alinea")

        c1TDBGridCrecAlinea.Columns("codigo").Caption = "Código"
        c1TDBGridCrecAlinea.Columns("nome").Caption = "Descrição"
        c1TDBGridCrecAlinea.Columns("cheque_devolvido").Caption = "cheque devolvido"

        c1TDBGridCrecAlinea.ExtendRightColumn = True
        c1TDBGridCrecAlinea.AllowAddNew = True
        c1TDBGridCrecAlinea.AllowDelete = True
        c1TDBGridCrecAlinea.AllowSort = True

        Cols = c1TDBGridCrecAlinea.Splits.Item(0).DisplayColumns
        Cols.Item(0).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
        Cols.Item(1).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near
        Cols.Item(0).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
        Cols.Item(1).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near

        Cols("codigo").Width = 80
        Cols("nome").Width = 350
        Cols("cheque_devolvido").Width = 150

        Cols("nome").HeadingStyle.ForeColor = Color.Red
        Cols("codigo").HeadingStyle.ForeColor = Color.Red
        Cols("cheque_devolvido").HeadingStyle.ForeColor = Color.Red

        With c1TDBGridCrecAlinea.Columns("cheque_devolvido").ValueItems
            .Presentation = C1.Win.C1TrueDBGrid.PresentationEnum.ComboBox
            .Values.Clear()
            .Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("N", "Não"))
            .Values.Add(New C1.Win.C1TrueDBGrid.ValueItem("S", "Sim"))
            .Translate = True
        End With
        c1TDBGridCrecAlinea.Splits(0).DisplayColumns("cheque_devolvido").ButtonAlways = True

        ' New alínea rows start with cheque_devolvido "S".
        ds.Tables("crec_alinea").Columns("cheque_devolvido").DefaultValue = "S"

#End Region

#Region "Tipo de título pagar"

        ' This grid only gets captions for codigo and nome, widths and red headings. It has no
        ' value-item column and no explicit alignment.
        c1TDBGridCpagTituloTipo = Classe.CriaGrade(MeuEstilo)
        painelGradeTipotituloPagar.Controls.Add(c1TDBGridCpagTituloTipo)
        c1TDBGridCpagTituloTipo.DataSource = ds.Tables("cpag_titulo_tipo")
        NavCpagTituloTipo.DataSource = ds.Tables("cpag_titulo_tipo")

        c1TDBGridCpagTituloTipo.Columns("codigo").Caption = "Código"
        c1TDBGridCpagTituloTipo.Columns("nome").Caption = "Descrição"

        c1TDBGridCpagTituloTipo.ExtendRightColumn = True
        c1TDBGridCpagTituloTipo.AllowAddNew = True
        c1TDBGridCpagTituloTipo.AllowDelete = True
        c1TDBGridCpagTituloTipo.AllowSort = True

        Cols = c1TDBGridCpagTituloTipo.Splits.Item(0).DisplayColumns
        Cols("codigo").Width = 80
        Cols("nome").Width = 350

        Cols("nome").HeadingStyle.ForeColor = Color.Red
        Cols("codigo").HeadingStyle.ForeColor = Color.Red

#End Region

#Region "Forma lancto borderô pagar"

        ' This table's text column is "descricao" rather than "nome", so its captions and widths
        ' use that name.
        c1TDBGridCpagBorderoFormaLancto = Classe.CriaGrade(MeuEstilo)
        painelGradeCpagBorderoFormaLancto.Controls.Add(c1TDBGridCpagBorderoFormaLancto)
        c1TDBGridCpagBorderoFormaLancto.DataSource = ds.Tables("cpag_bordero_forma_lancto")
        NavCpagBorderoFormaLancto.DataSource = ds.Tables("cpag_bordero_forma_lancto")

        c1TDBGridCpagBorderoFormaLancto.Columns("codigo").Caption = "Código"
        c1TDBGridCpagBorderoFormaLancto.Columns("descricao").Caption = "Descrição"

        c1TDBGridCpagBorderoFormaLancto.ExtendRightColumn = True
        c1TDBGridCpagBorderoFormaLancto.AllowAddNew = True
        c1TDBGridCpagBorderoFormaLancto.AllowDelete = True
        c1TDBGridCpagBorderoFormaLancto.AllowSort = True

        Cols = c1TDBGridCpagBorderoFormaLancto.Splits.Item(0).DisplayColumns
        Cols("codigo").Width = 80
        Cols("descricao").Width = 350

        Cols("descricao").HeadingStyle.ForeColor = Color.Red
        Cols("codigo").HeadingStyle.ForeColor = Color.Red

#End Region

        ' Attached only to the cobrança grid, after it exists, so upper-casing never happens in
        ' the other four grids.
        AddHandler c1TDBGridCobranca.AfterColEdit, AddressOf c1TDBGridCobranca_AfterColEdit
    End Sub

    ''' <summary>
    ''' Each Fill is wrapped in its own Try, so a failure in one table still lets the rest load. A
    ''' failed table is left missing on first load, or left empty when AtualizaTabelas has just
    ''' cleared it, and only a message with the full exception is shown.
    ''' </summary>
    Private Sub Preenche()
        Try
            adapterCrecCobranca.Fill(ds, "CREC_COBRANCA")
        Catch ex As Exception
            MessageBox.Show("Houve erro na alimentação da tabela crec_cobranca. " & ex.ToString)
        End Try

        Try
            adapterCrecTituloSituacao.Fill(ds, "crec_titulo_situacao")
        Catch ex As Exception
            MessageBox.Show("Houve erro na alimentação da crec_titulo_situacao. " & ex.ToString)
        End Try

        Try
            adapterCrecAlinea.Fill(ds, "crec_alinea")
        Catch ex As Exception
            MessageBox.Show("Houve erro na alimentação da crec_alinea. " & ex.ToString)
        End Try

        Try
            adapterCpagTituloTipo.Fill(ds, "cpag_titulo_tipo")
        Catch ex As Exception
            MessageBox.Show("Houve erro na alimentação da cpag_titulo_tipo. " & ex.ToString)
        End Try

        Try
            adapterCpagBorderoFormaLancto.Fill(ds, "cpag_bordero_forma_lancto")
        Catch ex As Exception
            MessageBox.Show("Houve erro na alimentação da cpag_bordero_forma_lancto. " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' When editing of column index 1 ends, its text is replaced with the upper-case form. For
    ''' example, "boleto bancário" becomes "BOLETO BANCÁRIO". Edits in other columns are left alone.
    ''' </summary>
    Private Sub c1TDBGridCobranca_AfterColEdit(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs)
        If e.ColIndex = 1 Then
            Dim PalavraCampo As String = ""
            PalavraCampo = c1TDBGridCobranca.Columns(1).Text.ToString.ToUpper
            c1TDBGridCobranca.Columns(1).Text = PalavraCampo
        End If
    End Sub

    Private Sub Form0273_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        ' Releases the DataSet when the form closes. The grids and navigators still reference its
        ' tables.
        ds.Dispose()
    End Sub

    ''' <summary>
    ''' Every save button calls PerguntaGravacao, which writes all five tables, not only the table
    ''' on this tab.
    ''' </summary>
    Private Sub btGravarTipoCobranca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PerguntaGravacao()
    End Sub

    ''' <summary>
    ''' Button2 ("No") is the default, so pressing Enter does not save. Only Yes runs Gravar, then
    ''' AtualizaTabelas, then the success message. An exception from either call skips the remaining
    ''' steps and shows the error, so after a failed save the pending edits stay in the grids.
    ''' </summary>
    Private Sub PerguntaGravacao()
        Try
            Dim resp As DialogResult = Windows.Forms.DialogResult.No
            resp = MessageBox.Show("Deseja gravar?", "Salvar Cadastro", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If resp = DialogResult.Yes Then
                Gravar()
                AtualizaTabelas()
                MessageBox.Show("Gravado com sucesso")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "ERRO: ", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Tables are written in this fixed order. If one Update throws, the tables before it are
    ''' already written and accepted, the later ones are not attempted, and the exception goes to
    ''' the caller. AcceptChanges marks rows unchanged so they are not sent again.
    ''' </summary>
    Private Sub Gravar()
        adapterCrecCobranca.Update(ds.Tables("CREC_COBRANCA"))
        ds.Tables("CREC_COBRANCA").AcceptChanges()

        adapterCpagBorderoFormaLancto.Update(ds.Tables("cpag_bordero_forma_lancto"))
        ds.Tables("cpag_bordero_forma_lancto").AcceptChanges()

        adapterCpagTituloTipo.Update(ds.Tables("cpag_titulo_tipo"))
        ds.Tables("cpag_titulo_tipo").AcceptChanges()

        adapterCrecAlinea.Update(ds.Tables("crec_alinea"))
        ds.Tables("crec_alinea").AcceptChanges()

        adapterCrecTituloSituacao.Update(ds.Tables("crec_titulo_situacao"))
        ds.Tables("crec_titulo_situacao").AcceptChanges()
    End Sub

    ''' <summary>
    ''' Clear removes rows but keeps the DataTable objects, their columns and DefaultValue settings,
    ''' so bindings and grid setup survive the refill. Any unsaved edits in all five tables are
    ''' discarded without asking, for example pending alínea changes when refreshing from another
    ''' tab.
    ''' </summary>
    Private Sub AtualizaTabelas()
        ds.Tables("CREC_COBRANCA").Clear()
        ds.Tables("cpag_bordero_forma_lancto").Clear()
        ds.Tables("cpag_titulo_tipo").Clear()
        ds.Tables("crec_alinea").Clear()
        ds.Tables("crec_titulo_situacao").Clear()

        ' Refills into the same tables. A table whose Fill fails here stays empty instead of
        ' closing the form.
        Preenche()
    End Sub

    Private Sub BtAtualizaTipoCobranca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Every refresh button calls AtualizaTabelas, which reloads all five tables.
        AtualizaTabelas()
    End Sub

    Private Sub BtGravarSituacaoTitulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PerguntaGravacao()
    End Sub

    Private Sub BtAtualizarSituacaoTitulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AtualizaTabelas()
    End Sub

    Private Sub BtGravarCrecAlineas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PerguntaGravacao()
    End Sub

    Private Sub BtAtualizarTelaCrecAlineas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AtualizaTabelas()
    End Sub

    Private Sub BtGravarCpagBorderoFormaLancto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PerguntaGravacao()
    End Sub

    Private Sub BtAtualizarTelaCpagBorderoFormaLancto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AtualizaTabelas()
    End Sub

    Private Sub BtGravarCpagTituloTipo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PerguntaGravacao()
    End Sub

    Private Sub BtAtualizarTelaCpagTituloTipoPagar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AtualizaTabelas()
    End Sub

    Private Sub BtImprimirTipoCobranca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Each print button passes its own grid plus the company, branch and title read in Load.
        Classe.ImprimeGrade(c1TDBGridCobranca, _empresa, _filial, tituloPrograma, True)
    End Sub

    Private Sub BtImprimirSituacaoTitulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Classe.ImprimeGrade(c1TDBGridCrecTituloSituacao, _empresa, _filial, tituloPrograma, True)
    End Sub

    Private Sub BtImprimirCrecAlineas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Classe.ImprimeGrade(c1TDBGridCrecAlinea, _empresa, _filial, tituloPrograma, True)
    End Sub

    Private Sub BtImprimirCpagTituloPagar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Classe.ImprimeGrade(c1TDBGridCpagTituloTipo, _empresa, _filial, tituloPrograma, True)
    End Sub

    Private Sub BtImprimirCpagBorderoFormaLancto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Classe.ImprimeGrade(c1TDBGridCpagBorderoFormaLancto, _empresa, _filial, tituloPrograma, True)
    End Sub
End Class
