' Windows form that runs a monthly commission cycle on Oracle for the company and branch read from
' connection settings. It triggers the plan and commission calculation procedures, lists and
' reopens plan assignments and commissions, turns marked or all listed commissions into payable
' titles, and builds a manager report with totals. All handlers share one C1FlexGrid whose columns
' are rebuilt by whichever listing ran last. In the commission listing, hidden column 16 holds
' each row's state; clicks toggle it and title generation reads it. The pode_gerar_titulo flag
' makes title generation follow that listing. Competences are sent as '01/' plus the picker's
' month and year.
Imports System.Data
Imports System.Data.OracleClient
Imports System.Drawing
Imports C1.Win.C1FlexGrid

Public Class FormMultiCalculo

    ''' <summary>
    ''' Company and branch codes copied from the BelvebexConecta settings in Load. Every query,
    ''' delete and procedure call filters by this pair, so they must be set before any button runs.
    ''' </summary>
    Dim _Empresa As Integer
    Dim _Filial As Integer
    ''' <summary>
    ''' Supplies the Oracle connections and commands for every database step here, and the scalar
    ''' lookups through DBRetornaValor. Load hands it the session string.
    ''' </summary>
    Public Classe As New ClasseBelvebex.ClasseBelvebex()
    ''' <summary>
    ''' Used only in Load, to fill both the representative combo and the manager combo from the same
    ''' representative list.
    ''' </summary>
    Dim ComboBelvebex As New ComboBelvebex.ComboBelvebex()
    Public SControle As New SControle.SControle()
    ''' <summary>
    ''' Session string from the connection settings, copied in Load and passed to Classe and to the
    ''' combo fillers.
    ''' </summary>
    Dim Sessao As String = ""
    ''' <summary>
    ''' The grid shared by every listing. The instance created here is replaced by the one
    ''' InicializaFlex builds and places on the panel, so all later references reach that one.
    ''' </summary>
    Dim fg As New C1.Win.C1FlexGrid.C1FlexGrid
    ''' <summary>
    ''' Set to 'S' only after btConsultaComissoes_Click has filled the grid with the commission
    ''' layout; Load, the plan listing and the manager report set it back to 'N'. Both title
    ''' generation handlers refuse to run unless it is 'S', because they read columns 1, 5, 7 and 16
    ''' as laid out by that listing.
    ''' </summary>
    Dim pode_gerar_titulo As String = "N"
    Dim descricaoPrograma As String = ""
    Dim ProgramaExecutar As String = ""

    ''' <summary>
    ''' InicializaFlex adds the grid to painelGrid, so it has to run after InitializeComponent has
    ''' created the form's controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        InicializaFlex()
    End Sub

    ''' <summary>
    ''' Builds the grid in code between BeginInit/EndInit and SuspendLayout/ResumeLayout, so the
    ''' batch of property changes is applied at once, then docks it in painelGrid.
    ''' </summary>
    Private Sub InicializaFlex()
        fg = New C1.Win.C1FlexGrid.C1FlexGrid()
        DirectCast(Me.fg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.fg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.fg.BackColor = System.Drawing.SystemColors.Window
        ' This column setup is only a starting point: Load and each listing set Cols.Count
        ' explicitly and rewrite the headers.
        Me.fg.ColumnInfo = "10,1,0,0,0,75,Columns:"
        Me.fg.Location = New System.Drawing.Point(8, 32)
        Me.fg.Name = "fg"
        Me.fg.Size = New System.Drawing.Size(536, 280)
        ' Named cell styles are given as one string of style definitions separated by tabs. Load
        ' later overrides the Highlight colours.
        Me.fg.Styles = New C1.Win.C1FlexGrid.CellStyleCollection("Fixed{BackColor:Control;ForeColor:ControlText;Border:Flat,1,ControlDark,Both;}" & vbTab &
            "Highlight{BackColor:Highlight;ForeColor:HighlightText;}" & vbTab &
            "Search{BackColor:Highlight;ForeColor:HighlightText;}" & vbTab &
            "Frozen{BackColor:Beige;}" & vbTab &
            "EmptyArea{BackColor:AppWorkspace;Border:Flat,1,ControlDarkDark,Both;}" & vbTab &
            "GrandTotal{BackColor:Black;ForeColor:White;}" & vbTab &
            "Subtotal0{BackColor:ControlDarkDark;ForeColor:Black;}" & vbTab &
            "Subtotal1{BackColor:ControlDarkDark;ForeColor:Black;}" & vbTab &
            "Subtotal2{BackColor:ControlDarkDark;ForeColor:Black;}" & vbTab &
            "Subtotal3{BackColor:ControlDarkDark;ForeColor:Black;}" & vbTab &
            "Subtotal4{BackColor:ControlDarkDark;ForeColor:Black;}" & vbTab &
            "Subtotal5{BackColor:ControlDarkDark;ForeColor:Black;}" & vbTab)
        Me.fg.TabIndex = 0
        ' Dock Fill makes the grid take the whole panel, so the Location, Size and Anchor set
        ' above have no visible effect once it is added.
        Me.fg.Dock = DockStyle.Fill
        Me.fg.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        Me.painelGrid.Controls.Add(Me.fg)
        DirectCast(Me.fg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Reads the session, company, branch and program settings, resets the grid to a bare header
    ''' row, switches the three month pickers to month-only display, and fills the representative
    ''' and manager combos. The buttons rely on the state set here.
    ''' </summary>
    Private Sub FormMultiCalculo_Load(sender As System.Object, e As System.EventArgs)
        Sessao = BelvebexConecta.Default.Sessao
        Classe.Sessao = Sessao
        pode_gerar_titulo = "N"

        _Empresa = BelvebexConecta.Default.CodigoEmpresa
        _Filial = BelvebexConecta.Default.CodigoFilial

        ' One hidden column and one row leave only the fixed header row, so no listing is visible
        ' until a query button is pressed.
        fg.Cols.Count = 1
        fg.Cols(0).Visible = False
        fg.Rows.Count = 1
        fg.VisualStyle = VisualStyle.Office2007Blue
        descricaoPrograma = Belvebex.Default.DescricaoPrograma
        ProgramaExecutar = Belvebex.Default.PathPrograma

        ' Only month and year matter. Every use of these three pickers formats MM/yyyy and puts
        ' '01/' in front, or builds day 1, so the day held by the control is ignored.
        pdRelComissao.Format = DateTimePickerFormat.Custom
        pdRelComissao.CustomFormat = "MM/yyyy"
        pdCompComissao.Format = DateTimePickerFormat.Custom
        pdCompComissao.CustomFormat = "MM/yyyy"
        pdCompPlano.Format = DateTimePickerFormat.Custom
        pdCompPlano.CustomFormat = "MM/yyyy"

        'Estilos para linha Selecionada
        fg.Styles.Highlight.BackColor = Color.Blue
        fg.Styles.Highlight.ForeColor = Color.White
        fg.HighLight = HighLightEnum.Always
        fg.SelectionMode = SelectionModeEnum.Row
        ' Click drives the mark toggle in fg_Click. The handler is attached here, to the grid
        ' created in code, rather than declared with Handles.
        AddHandler fg.Click, AddressOf fg_Click
        fg.Enabled = True

        ' Both combos receive the same representative list. cbGerente's selected code is later
        ' matched against coml_cliente.vendedor_externo, and cbRepres's against the commission's
        ' repres.
        ComboBelvebex.ComboRepresentante(Sessao, BelvebexConecta.Default.MeuEstilo, _Empresa, cbRepres, False)
        ComboBelvebex.ComboRepresentante(Sessao, BelvebexConecta.Default.MeuEstilo, _Empresa, cbGerente, False)

    End Sub

    ''' <summary>
    ''' Calls P_COML_MULTI_PLANO_COMPETENCIA for the month in pdCompPlano and reports the outcome
    ''' from its numeric p_retorno output. 0 is success, 2, 3 and 4 get specific messages, and any
    ''' other value is shown raw.
    ''' </summary>
    Private Sub btCalculaPlanos_Click(sender As System.Object, e As System.EventArgs)

        Dim myConnection As OracleConnection
        Dim myCommand As OracleCommand

        Dim Retorno As String = "0"
        Dim retorno_print As String

        myConnection = Classe.ConexaoBanco
        myCommand = Classe.ConexaoComando("P_COML_MULTI_PLANO_COMPETENCIA")
        myCommand.Connection = myConnection
        myCommand.CommandType = CommandType.StoredProcedure

        myCommand.Parameters.Add("p_empresa", OracleType.Number, 5).Value = _Empresa
        myCommand.Parameters.Add("p_filial", OracleType.Number, 5).Value = _Filial
        ' The procedure receives the competence as text: a picker showing March gives '01/03/'
        ' followed by the four-digit year.
        myCommand.Parameters.Add("p_competencia", OracleType.VarChar, 10).Value = "01/" + pdCompPlano.Value.ToString("MM/yyyy")

        myCommand.Parameters.Add("p_retorno", OracleType.Number, 2).Direction = ParameterDirection.Output


        Try
            myConnection.Open()
            myCommand.ExecuteNonQuery()
            myConnection.Close()
            ' The code is compared as a string. A null output becomes an empty string, fails the
            ' '0' test and lands in the generic 'Erro:' branch, with no success message.
            retorno_print = myCommand.Parameters("p_retorno").Value.ToString()
            Retorno = myCommand.Parameters("p_retorno").Value.ToString()
            ' According to its message, code 4 means the month is already calculated and must be
            ' reopened first, which is what bt_reabrir_Click does.
            If Retorno = "4" Then
                MessageBox.Show("Competência já calculada, deve ser reaberta antes do recálculo!")
            ElseIf Retorno = "2" Then
                MessageBox.Show("Erro ao buscar vendas do periodo!")
            ElseIf Retorno = "3" Then
                MessageBox.Show("Erro ao buscar vendas por consultor do periodo!")
            ElseIf Retorno <> "0" Then
                MessageBox.Show("Erro: " + retorno_print)
            End If
        Catch ex As Exception
            ' A thrown exception releases the command and connection and ends the handler, so no
            ' success message appears.
            MessageBox.Show("Erro: " + ex.ToString())
            myCommand.Dispose()
            myConnection.Dispose()
            myConnection.Close()
            Exit Sub
        End Try
        myCommand.Parameters.Clear()

        If Retorno = "0" Then
            MessageBox.Show("Cálculo dos planos efetuado com sucesso!")
        End If

        myCommand.Dispose()
        myConnection.Dispose()
        myConnection.Close()

    End Sub

    ''' <summary>
    ''' Reopens the plan month in pdCompPlano by deleting all of its COML_MULTI_PLANO_COMPETENCIA
    ''' rows. It does so only when no listed row has a title generated and the user confirms.
    ''' </summary>
    Private Sub bt_reabrir_Click(sender As System.Object, e As System.EventArgs)

        ' Relisting first makes the grid match the picker's month, so the check below inspects the
        ' right rows whatever was on screen before.
        btConsultaPlanos_Click(Nothing, Nothing)

        Dim cont As Integer
        ' Column 6 of the plan layout is TITULO_GERADO. A single row with 'S' blocks the reopen
        ' and tells the user to delete the payable titles and reverse the commissions first.
        For cont = 1 To fg.Rows.Count - 1
            Try
                If fg(cont, 6).ToString = "S" Then
                    MessageBox.Show("Existem titulos gerados para a competencia " + pdCompPlano.Value.ToString("MM/yyyy") + ". " + Chr(10) _
                          + "Devem ser excluidos os titulos a pagar, e estornado as comissões," + Chr(10) + "antes de ser reaberto o calculo dos Planos ", "Reabrir Competência", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Exit Sub
                End If
            Catch
                ' An empty cell makes ToString throw. This Catch then ends the handler with no
                ' message and no delete.
                Exit Sub
            End Try

        Next

        Dim resposta As DialogResult = DialogResult.No
        ' The confirmation defaults to Yes. Answering No leaves the database and the grid
        ' untouched.
        resposta = MessageBox.Show("Confirma a reabertura da competência " + pdCompPlano.Value.ToString("MM/yyyy") + " ? ", "Reabrir Competência", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

        If resposta = DialogResult.Yes Then

            Dim myConnection As OracleConnection
            Dim myCommand As OracleCommand
            myConnection = Classe.ConexaoBanco()
            ' The month is matched as the string '01/MM/yyyy' against the competence column, which
            ' Oracle converts implicitly using the session's date format.
            myCommand = Classe.ConexaoComando("delete from COML_MULTI_PLANO_COMPETENCIA  where empresa = " + _Empresa.ToString + " and filial = " + _Filial.ToString + " and competencia = '01/" + pdCompPlano.Value.ToString("MM/yyyy") + "'")
            Try
                myCommand.Connection = myConnection
                myCommand.CommandType = CommandType.Text
                myConnection.Open()
                myCommand.ExecuteNonQuery()
                myConnection.Close()
                MessageBox.Show("Competência: " + pdCompPlano.Value.ToString("MM/yyyy") + " reaberta com sucesso!")
            Catch ex As Exception
                MessageBox.Show("Erro: " + ex.ToString)
                myCommand.Dispose()
                myConnection.Dispose()
                myConnection.Close()
                Exit Sub
            End Try
            myCommand.Dispose()
            myConnection.Dispose()
            myConnection.Close()

            ' The deleted rows no longer exist, so the listing is emptied, keeping header row 0.
            Dim cont_row As Integer = fg.Rows.Count - 1
            For cont_row2 As Integer = cont_row To 1 Step -1
                fg.RemoveItem(cont_row2)
            Next

        End If

    End Sub

    ''' <summary>
    ''' Lists the plan assignments of the pdCompPlano month, with representative name and plan
    ''' description, in a seven-column layout. It also marks the grid as not usable for title
    ''' generation.
    ''' </summary>
    Private Sub btConsultaPlanos_Click(sender As System.Object, e As System.EventArgs)

        'CONSULTA PLANOS------------------------------------------------------------------------------------------------------------------------------------------------------
        Dim cont_row As Integer = fg.Rows.Count - 1
        ' Rows are removed from the bottom up because RemoveItem shifts the rows below it.
        ' Stopping at 1 keeps the header row.
        For cont_row2 As Integer = cont_row To 1 Step -1
            fg.RemoveItem(cont_row2)
        Next
        ' Seven columns: hidden column 0, then representative, name, competence, plan, plan name,
        ' and in column 6 the title flag read by bt_reabrir_Click.
        fg.Cols.Count = 7

        pode_gerar_titulo = "N"
        fg.Cols(0).Visible = False
        fg(0, 1) = "Representante"
        fg(0, 2) = "Nome Representante"
        fg(0, 3) = "Competência"
        fg(0, 4) = "Plano"
        fg(0, 5) = "Nome Plano"
        fg(0, 6) = "Titulo Gerado?"
        fg.Cols(1).Width = 80
        fg.Cols(2).Width = 260
        fg.Cols(3).Width = 80
        fg.Cols(4).Width = 80
        fg.Cols(5).Width = 160
        fg.Cols(6).Width = 80
        fg.Cols(1).AllowEditing = False
        fg.Cols(2).AllowEditing = False
        fg.Cols(3).AllowEditing = False
        fg.Cols(4).AllowEditing = False
        fg.Cols(5).AllowEditing = False
        fg.Cols(6).AllowEditing = False

        'Preenchendo grid
        Dim StrSql As String = ""
        ' Inner joins with SIST_CORRENTISTA and COML_MULTI_PLANO mean an assignment is listed only
        ' when its representative and its plan both have matching rows. The competence comes back
        ' as MM/yyyy text for display.
        StrSql = "SELECT A.EMPRESA, A.FILIAL, A.REPRES, To_char(A.COMPETENCIA,'MM/yyyy') COMPETENCIA, A.PLANO, A.TITULO_GERADO, B.NOME, C.DESCRICAO " +
                 "FROM COML_MULTI_PLANO_COMPETENCIA A, SIST_CORRENTISTA B, COML_MULTI_PLANO C " +
                 "where A.empresa = " + _Empresa.ToString + " and   A.filial  = " + _Filial.ToString +
                 " AND   B.CODIGO = A.REPRES " +
                 "AND   C.EMPRESA = A.EMPRESA " +
                 "AND   C.FILIAL  = A.FILIAL " +
                 "AND   C.CODIGO  = A.PLANO " +
                 "and   a.competencia = '01/" + pdCompPlano.Value.ToString("MM/yyyy") + "'"

        Dim myConnection As OracleConnection
        Dim Command As OracleCommand
        Dim myReader As OracleDataReader
        Dim linhafg As String
        myConnection = Classe.ConexaoBanco()
        Command = Classe.ConexaoComando(StrSql)
        Command.Connection = myConnection
        Command.CommandType = CommandType.Text
        Try
            myConnection.Open()
            myReader = Command.ExecuteReader
            While myReader.Read
                linhafg = ""
                ' AddItem splits on tabs starting at column 0. The leading tab leaves the hidden
                ' column empty and puts the six fields in columns 1 to 6.
                linhafg = Chr(9) + myReader("REPRES").ToString + Chr(9) + myReader("NOME").ToString + Chr(9) + myReader("COMPETENCIA").ToString + _
                           Chr(9) + myReader("PLANO").ToString + Chr(9) + myReader("DESCRICAO").ToString + Chr(9) + myReader("TITULO_GERADO").ToString
                fg.AddItem(linhafg)
            End While

        Catch ex As Exception
            ' On a failure, the rows read so far stay in the grid and the message shows the full
            ' exception text.
            MessageBox.Show("Erro: " + ex.ToString)
            Command.Dispose()
            myConnection.Dispose()
            myConnection.Close()
        End Try

        Command.Dispose()
        myConnection.Dispose()
        myConnection.Close()

    End Sub

    ''' <summary>
    ''' Calls P_COML_MULTI_PLANO_COMISSAO for the month in pdCompComissao, using the same parameter
    ''' and status pattern as btCalculaPlanos_Click. According to its message, code 2 means the
    ''' earlier calculation must be reversed before recalculating.
    ''' </summary>
    Private Sub btCalculoComissao_Click(sender As System.Object, e As System.EventArgs)

        Dim myConnection As OracleConnection
        Dim myCommand As OracleCommand

        Dim Retorno As String = "0"
        Dim retorno_print As String

        myConnection = Classe.ConexaoBanco
        myCommand = Classe.ConexaoComando("P_COML_MULTI_PLANO_COMISSAO")
        myCommand.Connection = myConnection
        myCommand.CommandType = CommandType.StoredProcedure

        myCommand.Parameters.Add("p_empresa", OracleType.Number, 5).Value = _Empresa
        myCommand.Parameters.Add("p_filial", OracleType.Number, 5).Value = _Filial
        ' Uses pdCompComissao, not pdCompPlano, so the plan month and the commission month are
        ' chosen independently.
        myCommand.Parameters.Add("p_competencia", OracleType.VarChar, 10).Value = "01/" + pdCompComissao.Value.ToString("MM/yyyy")

        myCommand.Parameters.Add("p_retorno", OracleType.Number, 2).Direction = ParameterDirection.Output


        Try
            myConnection.Open()
            myCommand.ExecuteNonQuery()
            myConnection.Close()
            retorno_print = myCommand.Parameters("p_retorno").Value.ToString()
            Retorno = myCommand.Parameters("p_retorno").Value.ToString()
            ' The reversal is done by btReabrirComissoes_Click, which deletes the month's titles
            ' and commissions.
            If Retorno = "2" Then
                MessageBox.Show("Deve ser estornado o cálculo antes de ser recalculado!")
            ElseIf Retorno <> "0" Then
                MessageBox.Show("Erro: " + retorno_print)
            End If
        Catch ex As Exception
            MessageBox.Show("Erro: " + ex.ToString())
            myCommand.Dispose()
            myConnection.Dispose()
            myConnection.Close()
            Exit Sub
        End Try
        myCommand.Parameters.Clear()

        ' As with the plan calculation, only a returned 0 shows the success message.
        If Retorno = "0" Then
            MessageBox.Show("Cálculo das comissões efetuado com sucesso!")
        End If

        myCommand.Dispose()
        myConnection.Dispose()
        myConnection.Close()


    End Sub

    ''' <summary>
    ''' Reopens the commission month in pdCompComissao. After up to two confirmations it deletes the
    ''' month's payable titles, then its commission rows, then resets titulo_gerado on the plan
    ''' competence rows, and finally empties the grid.
    ''' </summary>
    Private Sub btReabrirComissoes_Click(sender As System.Object, e As System.EventArgs)

        ' Copies the month into the listing picker, so the refresh below lists the month that is
        ' about to be reopened.
        pdRelComissao.Value = pdCompComissao.Value

        ' Refreshing also sets pode_gerar_titulo to 'S' and rebuilds the commission layout, whose
        ' hidden column 16 is scanned next.
        btConsultaComissoes_Click(Nothing, Nothing)

        Dim resposta As DialogResult = DialogResult.No
        Dim gera_titulo As String = "N"
        Dim cont As Integer
        ' Any row in state 'G' already has a commission title, which triggers the stronger warning
        ' below.
        For cont = 1 To fg.Rows.Count - 1
            Try
                If fg(cont, 16).ToString = "G" Then
                    gera_titulo = "S"
                End If
            Catch
                ' An empty state cell throws on ToString and ends the reopen with no message and
                ' no change.
                Exit Sub
            End Try

        Next
        ' The listing keeps the representative, manager, title and order filters, while the deletes
        ' below take the whole competence, so titles generated outside the filters count too.
        If Classe.DBRetornaValor("select count(*) from coml_multi_plano_comissao where empresa = :p0 and filial = :p1 and competencia = :p2 and titulo_comissao is not null",
                                 _Empresa, _Filial, New Date(pdCompComissao.Value.Year, pdCompComissao.Value.Month, 1)) <> "0" Then
            gera_titulo = "S"
        End If
        ' When titles exist, the user must agree to delete them, and No ends the handler here.
        ' Either way, the plain reopen confirmation below still follows.
        If gera_titulo = "S" Then
            resposta = MessageBox.Show("Existem titulos gerados para a competencia " + pdCompComissao.Value.ToString("MM/yyyy") + ". " + Chr(10) _
                  + "Deseja excluir os titulos a pagar, e estornar as comissões ? ", "Reabrir Competência", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

            If resposta = DialogResult.No Then
                Exit Sub
            End If

        End If

        resposta = MessageBox.Show("Confirma a reabertura da competência " + pdCompComissao.Value.ToString("MM/yyyy") + " ? ", "Reabrir Competência", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

        If resposta = DialogResult.Yes Then

            Dim myConnection As OracleConnection
            Dim myCommand As OracleCommand
            ' The three statements below run on separate connections with no transaction around
            ' them, so a failure in a later step leaves the earlier deletes in effect. The order
            ' matters: the title delete finds its titles through
            ' COML_MULTI_PLANO_COMISSAO.titulo_comissao, and the next step removes those rows.
            myConnection = Classe.ConexaoBanco()
            'APAGA TITULOS------------------------------------------------------------------------------------------------------------------------------------------------------------
            myCommand = Classe.ConexaoComando("delete from cpag_titulo where titulo in (select titulo_comissao from COML_MULTI_PLANO_COMISSAO  where empresa = " + _Empresa.ToString + " and filial = " + _Filial.ToString + " and competencia = '01/" + pdCompComissao.Value.ToString("MM/yyyy") +
                                              "') and empresa = " + _Empresa.ToString + " and filial = " + _Filial.ToString + " and situacao <> 20")
            Try
                myCommand.Connection = myConnection
                myCommand.CommandType = CommandType.Text
                myConnection.Open()
                myCommand.ExecuteNonQuery()
                myConnection.Close()
            Catch ex As Exception
                ' The delete leaves payable titles with situacao 20 in place. Any error here is
                ' reported as titles that have payments, which must be reversed and cancelled
                ' first, and the commission rows are left untouched.
                MessageBox.Show("Erro: devem existir titulos das comissões com pagamentos realizados," + Chr(10) +
                                "para poder reabrir, devem ser estornados os pagamentos, e" + Chr(10) +
                                "devem ser cancelados os titulos." + Chr(10) + Chr(10) + ex.ToString)
                myCommand.Dispose()
                myConnection.Dispose()
                myConnection.Close()
                Exit Sub
            End Try

            myCommand.Dispose()
            myConnection.Dispose()
            myConnection.Close()

            'APAGA COMISSOES--------------------------------------------------------------------------------------------------------------------------
            myConnection = Classe.ConexaoBanco()
            ' Removes every commission row of the month, whatever the representative or the
            ' listing filters.
            myCommand = Classe.ConexaoComando("delete from COML_MULTI_PLANO_COMISSAO  where empresa = " + _Empresa.ToString + " and filial = " + _Filial.ToString + " and competencia = '01/" + pdCompComissao.Value.ToString("MM/yyyy") + "'")
            Try
                myCommand.Connection = myConnection
                myCommand.CommandType = CommandType.Text
                myConnection.Open()
                myCommand.ExecuteNonQuery()
                myConnection.Close()
            Catch ex As Exception
                MessageBox.Show("Erro: " + ex.ToString)
                myCommand.Dispose()
                myConnection.Dispose()
                myConnection.Close()
                Exit Sub
            End Try

            myCommand.Dispose()
            myConnection.Dispose()
            myConnection.Close()

            'atualiza COMPETENCIA------------------------------------------------------------------------------------------------------------------------------------------------------------
            myConnection = Classe.ConexaoBanco()
            ' Clears the generated-title flag on the month's plan assignments, so bt_reabrir_Click
            ' no longer blocks on column 6 being 'S'.
            myCommand = Classe.ConexaoComando("update COML_MULTI_PLANO_COMPETENCIA  set titulo_gerado = 'N' " +
                                              " where empresa = " + _Empresa.ToString + " and filial = " + _Filial.ToString + " and competencia = '01/" + pdCompComissao.Value.ToString("MM/yyyy") + "'")
            Try
                myCommand.Connection = myConnection
                myCommand.CommandType = CommandType.Text
                myConnection.Open()
                myCommand.ExecuteNonQuery()
                myConnection.Close()
                ' Success is reported only after this third step; the first two steps are silent
                ' when they succeed.
                MessageBox.Show("Competência: " + pdCompComissao.Value.ToString("MM/yyyy") + " reaberta com sucesso!")
            Catch ex As Exception
                MessageBox.Show("Erro: " + ex.ToString)
                myCommand.Dispose()
                myConnection.Dispose()
                myConnection.Close()
                Exit Sub
            End Try
            myCommand.Dispose()
            myConnection.Dispose()
            myConnection.Close()

            ' The grid showed rows that were just deleted, so it is emptied down to the header.
            Dim cont_row As Integer = fg.Rows.Count - 1
            For cont_row2 As Integer = cont_row To 1 Step -1
                fg.RemoveItem(cont_row2)
            Next

        End If

    End Sub

    ''' <summary>
    ''' Lists the commissions of the pdRelComissao month in a twenty-column layout, optionally
    ''' narrowed by representative, manager, title and order. Each row shows an image telling
    ''' whether a commission title exists, and the listing enables title generation.
    ''' </summary>
    Private Sub btConsultaComissoes_Click(sender As System.Object, e As System.EventArgs)

        'CONSULTA COMISSOES------------------------------------------------------------------------------------------------------------------------------------------------------

        Dim cont_row As Integer = fg.Rows.Count - 1
        For cont_row2 As Integer = cont_row To 1 Step -1
            fg.RemoveItem(cont_row2)
        Next

        ' Only this listing enables the title generation buttons, because they rely on the columns
        ' laid out here.
        pode_gerar_titulo = "S"
        fg.Cols.Count = 20
        fg.Cols(0).Visible = False
        ' Column 16 stays hidden and holds the row state: 'G' when titulo_comissao is set, 'O'
        ' when it is not, and 'X' after the user marks an 'O' row in fg_Click.
        fg.Cols(16).Visible = False
        fg(0, 1) = "Título"
        fg(0, 2) = "Pedido"
        fg(0, 3) = "Emissão"
        fg(0, 4) = "Data Baixa"
        fg(0, 5) = "Representante"
        fg(0, 6) = "Nome Representante"
        fg(0, 7) = "Competência"
        fg(0, 8) = "Plano"
        fg(0, 9) = "Nivel"
        fg(0, 10) = "Nome Plano"
        fg(0, 11) = "Valor Recebido"
        fg(0, 12) = "Valor Base"
        fg(0, 13) = "% Comissão"
        fg(0, 14) = "Valor Comissão"
        fg(0, 15) = "Gerar Titulo"
        fg(0, 17) = "Titulo Comissão"
        fg(0, 18) = "Cliente"
        fg(0, 19) = "Nome Cliente"
        fg.Cols(1).Width = 80
        fg.Cols(2).Width = 80
        fg.Cols(3).Width = 80
        fg.Cols(4).Width = 80
        fg.Cols(5).Width = 80
        fg.Cols(6).Width = 260
        fg.Cols(7).Width = 80
        fg.Cols(8).Width = 80
        fg.Cols(9).Width = 80
        fg.Cols(10).Width = 160
        fg.Cols(11).Width = 100
        fg.Cols(12).Width = 100
        fg.Cols(13).Width = 80
        fg.Cols(14).Width = 100
        fg.Cols(15).Width = 80
        fg.Cols(17).Width = 100
        fg.Cols(18).Width = 80
        fg.Cols(19).Width = 260

        ' Column 15 shows only the centred state image; the row builder leaves its text empty.
        fg.Cols(15).ImageAlign = ImageAlignEnum.CenterCenter

        fg.Cols(1).AllowEditing = False
        fg.Cols(2).AllowEditing = False
        fg.Cols(3).AllowEditing = False
        fg.Cols(4).AllowEditing = False
        fg.Cols(5).AllowEditing = False
        fg.Cols(6).AllowEditing = False
        fg.Cols(7).AllowEditing = False
        fg.Cols(8).AllowEditing = False
        fg.Cols(9).AllowEditing = False
        fg.Cols(10).AllowEditing = False
        fg.Cols(11).AllowEditing = False
        fg.Cols(12).AllowEditing = False
        fg.Cols(13).AllowEditing = False
        fg.Cols(14).AllowEditing = False
        fg.Cols(15).AllowEditing = False
        fg.Cols(16).AllowEditing = False
        fg.Cols(17).AllowEditing = False
        fg.Cols(18).AllowEditing = False
        fg.Cols(19).AllowEditing = False

        'Preenchendo grid
        Dim StrSql As String = ""
        Dim StrFiltros As String = ""

        ' Each filter adds a named placeholder only when its control has a value. The parameter
        ' blocks after the SQL repeat these exact conditions, and the two must stay in step,
        ' because every placeholder in the text needs a bound value.
        If Not cbRepres.SelectedValue Is Nothing Then
            If cbRepres.SelectedValue.ToString.Length <> 0 Then
                StrFiltros = StrFiltros + " and a.repres = :p_repres"
            End If
        End If

        ' Keeps orders whose client has this manager as vendedor_externo, reached through the join
        ' with coml_pedido D.
        If Not cbGerente.SelectedValue Is Nothing Then
            If cbGerente.SelectedValue.ToString.Length <> 0 Then
                StrFiltros = StrFiltros + " and D.CLIENTE in (select codigo from coml_cliente " +
                                          "where vendedor_externo = :p_gerente) "
            End If
        End If

        ' Length counts spaces, so a title or order box holding only blanks still adds its filter.
        If tbTitulo.Text.Length <> 0 Then
            StrFiltros = StrFiltros + " and a.titulo = :p_titulo"
        End If

        If tbPedido.Text.Length <> 0 Then
            StrFiltros = StrFiltros + " and a.pedido = :p_pedido"
        End If

        ' decode produces the state letter 'ok'. Emission and settlement dates come back as
        ' dd/MM/yyyy text and the competence as MM/yyyy, so the grid shows them as they are. The
        ' month and the company codes are concatenated into the text, while the user-typed filters
        ' go through parameters.
        StrSql = "SELECT A.EMPRESA, A.FILIAL, A.REPRES, d.cliente, f_sist_nome_correntista(d.empresa, d.cliente) nome_cliente, " +
                 "A.TITULO, A.VALOR_RECEBIDO, A.VALOR_BASE, A.PERC_COMISSAO, to_char(A.DATA_BAIXA,'dd/MM/yyyy') data_baixa, To_char(A.COMPETENCIA,'MM/yyyy') COMPETENCIA, A.PLANO, To_char(A.EMISSAO_TITULO,'dd/MM/yyyy') emissao_titulo, B.NOME, C.DESCRICAO, a.nivel," +
                 " a.valor_comissao, a.pedido, a.titulo_comissao, decode(a.titulo_comissao, null, 'O', 'G') ok " +
                 "FROM COML_MULTI_PLANO_COMISSAO A, SIST_CORRENTISTA B, COML_MULTI_PLANO C, coml_pedido D " +
                 "WHERE A.EMPRESA = " + _Empresa.ToString +
                 " AND A.FILIAL = " + _Filial.ToString +
                 " AND A.REPRES = B.CODIGO " +
                 " AND C.EMPRESA = A.EMPRESA AND C.FILIAL = A.FILIAL AND C.CODIGO = A.PLANO " +
                 " and A.competencia = '01/" + pdRelComissao.Value.ToString("MM/yyyy") + "'" +
                 " and d.pedido = a.pedido " +
                 " and d.empresa = a.empresa " +
                 " and d.filial = a.filial " +
                StrFiltros

        Dim myConnection As OracleConnection
        Dim Command As OracleCommand
        Dim myReader As OracleDataReader
        Dim linhafg As String
        Dim vlr, vl1, vl2 As String
        myConnection = Classe.ConexaoBanco()
        Command = Classe.ConexaoComando(StrSql)
        Command.Connection = myConnection
        Command.CommandType = CommandType.Text
        ' Parameters are added under the same conditions that put their placeholders into
        ' StrFiltros.
        If tbTitulo.Text.Length <> 0 Then
            Command.Parameters.Add("p_titulo", OracleType.VarChar).Value = tbTitulo.Text
        End If
        If tbPedido.Text.Length <> 0 Then
            Command.Parameters.Add("p_pedido", OracleType.VarChar).Value = tbPedido.Text
        End If
        If Not cbRepres.SelectedValue Is Nothing AndAlso cbRepres.SelectedValue.ToString.Length <> 0 Then
            Command.Parameters.Add("p_repres", OracleType.VarChar).Value = cbRepres.SelectedValue.ToString
        End If
        If Not cbGerente.SelectedValue Is Nothing AndAlso cbGerente.SelectedValue.ToString.Length <> 0 Then
            Command.Parameters.Add("p_gerente", OracleType.VarChar).Value = cbGerente.SelectedValue.ToString
        End If
        Try
            myConnection.Open()
            myReader = Command.ExecuteReader
            While myReader.Read
                vlr = Convert.ToDouble(myReader("valor_recebido").ToString).ToString("###,###,##0.00")
                vl1 = Convert.ToDouble(myReader("valor_base").ToString).ToString("###,###,##0.00")
                vl2 = Convert.ToDouble(myReader("valor_comissao").ToString).ToString("###,###,##0.00")
                linhafg = ""
                ' Column layout: 1 title, 2 order, 3 emission, 4 settlement, 5 representative, 6
                ' name, 7 competence, 8 plan, 9 level, 10 plan name, 11 to 14 the amounts and the
                ' percent. The double tab leaves 15 empty for the image, then come 16 state, 17
                ' commission title, 18 client and 19 client name.
                linhafg = Chr(9) + myReader("titulo").ToString + Chr(9) + myReader("pedido").ToString + Chr(9) + myReader("emissao_titulo").ToString +
                    Chr(9) + myReader("data_baixa").ToString + Chr(9) + myReader("repres").ToString +
                    Chr(9) + myReader("nome").ToString + Chr(9) + myReader("competencia").ToString +
                    Chr(9) + myReader("plano").ToString + Chr(9) + myReader("nivel").ToString + Chr(9) + myReader("descricao").ToString + Chr(9) +
                    vlr + Chr(9) + vl1 + Chr(9) + myReader("perc_comissao").ToString + Chr(9) + vl2 + Chr(9) + Chr(9) + myReader("ok").ToString + Chr(9) + myReader("titulo_comissao").ToString + Chr(9) + myReader("cliente").ToString + Chr(9) + myReader("nome_cliente").ToString
                fg.AddItem(linhafg)

                ' The row just added is the last one, so Rows.Count - 1 addresses it. 'O' rows get
                ' one image and 'G' rows another; fg_Click swaps in a third for 'X'.
                If myReader("ok").ToString = "O" Then
                    fg.SetCellImage(fg.Rows.Count - 1, 15, My.Resources.exclui)
                Else
                    fg.SetCellImage(fg.Rows.Count - 1, 15, My.Resources.gem_okay)
                End If

                fg.Cols(15).Selected = False


            End While

        Catch ex As Exception
            MessageBox.Show("Erro: " + ex.ToString)
            Command.Dispose()
            myConnection.Dispose()
            myConnection.Close()
        End Try

        Command.Dispose()
        myConnection.Dispose()
        myConnection.Close()


    End Sub

    ''' <summary>
    ''' Prints the grid in its current layout, fitted to page width, with a preview dialog. The
    ''' header carries the company label, the report number and the pdCompPlano month, whichever
    ''' listing is showing.
    ''' </summary>
    Private Sub btImprimir_Click(sender As System.Object, e As System.EventArgs)
        Dim opt As C1.Win.C1FlexGrid.PrintGridFlags
        opt = PrintGridFlags.FitToPageWidth Or PrintGridFlags.ShowPreviewDialog
        fg.PrintParameters.HeaderFont = New Font("Arial Narrow", 7, FontStyle.Bold)
        fg.PrintParameters.FooterFont = New Font("Arial Narrow", 7, FontStyle.Italic)

        Dim empresa As String = ""
        ' The label is the company's fantasia followed by '(empresa/filial)'. The branch is read
        ' from the connection settings rather than from _Filial, which Load filled from the same
        ' setting.
        empresa = Classe.DBRetornaValor("Select fantasia||'('||empresa||'/'||filial||')' from sist_empresa where empresa = " + _Empresa.ToString + " and filial = " + BelvebexConecta.Default.CodigoFilial.ToString)

        ' Tabs split the header and footer into sections. In the footer, {0} and {1} become the
        ' page number and the page count.
        fg.PrintGrid("rel2183", opt, empresa + "   Relatorio 2183 da Competencia: " + pdCompPlano.Value.ToString("MM/yyyy") + Chr(9) + Chr(9) + "Impresso em: " + Convert.ToDateTime(Date.Now).ToString, Chr(9) + "Página {0} de {1}" + Chr(9) + "Belvebex Tecnologia")
    End Sub

    ''' <summary>
    ''' Saves the grid, header row included, to an .xls file chosen in DialogoBox. Every failure is
    ''' reported as a folder permission problem.
    ''' </summary>
    Private Sub BtExportarExcel_1_Click(sender As System.Object, e As System.EventArgs)
        Try

            DialogoBox.FileName = "rel2183.xls"
            DialogoBox.Filter = "Arquivos de Excel |*.xls"

            If DialogoBox.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                If DialogoBox.FileName.ToString().Length > 0 Then
                    fg.SaveExcel(DialogoBox.FileName.ToString, FileFlags.IncludeFixedCells)
                    MessageBox.Show("Relatório exportado com sucesso")
                End If
            End If

        Catch
            MessageBox.Show("Não foi possível exportar o relatório. Verifique se você tem permissão na pasta selecionada")
        End Try
    End Sub

    ''' <summary>
    ''' Reapplies the row highlight. When the click is in column 15, it toggles the row between 'O'
    ''' and 'X' in hidden column 16 and swaps the image to match, so 'G' rows cannot be marked.
    ''' </summary>
    Private Sub fg_Click(sender As System.Object, e As System.EventArgs)

        'Estilos para linha Selecionada
        Try
            fg.Styles.Highlight.BackColor = Color.Blue
            fg.Styles.Highlight.ForeColor = Color.White
            fg.HighLight = HighLightEnum.Always
            fg.SelectionMode = SelectionModeEnum.Row
            'trata imagem--------------------------------------------------------------------------------------------------------------------------------------------------------
            If fg.Col = 15 Then
                ' In the manager report, column 15 holds the client code and column 16 the client
                ' name, so the toggle acts there only if a name reads exactly 'O' or 'X'. The
                ' seven-column plan layout has no column 15. Errors such as an empty state cell
                ' are swallowed by the Catch.
                If fg.Item(fg.Row, 16).ToString = "O" Then
                    fg.Item(fg.Row, 16) = "X"
                    fg.SetCellImage(fg.Row, 15, My.Resources.add_small)
                ElseIf fg.Item(fg.Row, 16).ToString = "X" Then
                    fg.Item(fg.Row, 16) = "O"
                    fg.SetCellImage(fg.Row, 15, My.Resources.exclui)
                End If
            End If
        Catch

        End Try


    End Sub

    ''' <summary>
    ''' Generates payable titles for the rows marked 'X'. Each marked row sets GERAR_TITULO = 'S' on
    ''' its commission rows, then P_COML_MULTI_PLANO_TIT_COM runs once for the pdRelComissao month
    ''' with the due date from pdVencimento, and the grid is emptied.
    ''' </summary>
    Private Sub btComissaoSel_Click(sender As System.Object, e As System.EventArgs)


        ' Stops the handler on the plan or manager layouts, where columns 1, 5, 7 and 16 hold
        ' other data.
        If pode_gerar_titulo <> "S" Then
            MessageBox.Show("As comissões devem ser listadas ou marcadas antes de gerar os titulos!")
            Exit Sub
        End If

        If MessageBox.Show("Gerar titulo das comissões selecionadas?", "Confirmação", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

            Dim cont As Integer
            Dim info As String
            Dim repres As String
            Dim competencia As String
            For cont = 1 To fg.Rows.Count - 1
                Try
                    ' Only marked rows are sent. 'O' rows that were never clicked and 'G' rows are
                    ' skipped.
                    If fg(cont, 16).ToString = "X" Then
                        info = fg(cont, 1).ToString
                        repres = fg(cont, 5).ToString
                        ' Column 7 holds MM/yyyy, so adding '01/' in front rebuilds the same
                        ' day-one competence string the listing filtered on.
                        competencia = "01/" + fg(cont, 7).ToString

                        ' The key is representative, title and competence, without plan or level,
                        ' so marking one row flags every commission row sharing that key. The
                        ' titulo_comissao_gerado = 'N' test keeps already generated rows out of
                        ' the update.
                        Dim CmdString As String = "UPDATE COML_MULTI_PLANO_COMISSAO SET GERAR_TITULO = 'S' " +
                                                  "WHERE EMPRESA = " + _Empresa.ToString +
                                                  " AND FILIAL = " + _Filial.ToString +
                                                  " AND REPRES = :p_repres" +
                                                  " AND TITULO = :p_titulo " +
                                                  " and competencia = :p_competencia " +
                                                  " and titulo_comissao_gerado = 'N'"

                        Dim myConnection As OracleConnection
                        Dim myCommand As OracleCommand
                        myConnection = Classe.ConexaoBanco()
                        myCommand = Classe.ConexaoComando(CmdString)
                        myCommand.Parameters.Add("p_repres", OracleType.VarChar).Value = repres
                        myCommand.Parameters.Add("p_titulo", OracleType.VarChar).Value = info
                        myCommand.Parameters.Add("p_competencia", OracleType.VarChar).Value = competencia
                        Try
                            myCommand.Connection = myConnection
                            myCommand.CommandType = CommandType.Text
                            myConnection.Open()
                            myCommand.ExecuteNonQuery()
                            myConnection.Close()
                        Catch ex As Exception
                            ' A failure on one row ends the handler before the procedure runs.
                            ' Rows updated earlier keep GERAR_TITULO = 'S', since each update ran
                            ' on its own connection.
                            MessageBox.Show("Erro: " + ex.ToString)
                            myCommand.Dispose()
                            myConnection.Dispose()
                            myConnection.Close()
                            Exit Sub
                        End Try

                        myCommand.Dispose()
                        myConnection.Dispose()
                        myConnection.Close()

                    End If
                Catch

                End Try
            Next

            Dim retorno As String = "0"
            Dim myConnection2 As OracleConnection
            Dim myCommand2 As OracleCommand
            Dim retorno_print As String
            myConnection2 = Classe.ConexaoBanco
            ' Runs once, after all marks are written. It takes the month from pdRelComissao, while
            ' the updates took each row's column 7; the two agree as long as the picker has not
            ' changed since the listing.
            myCommand2 = Classe.ConexaoComando("P_COML_MULTI_PLANO_TIT_COM")
            myCommand2.Connection = myConnection2
            myCommand2.CommandType = CommandType.StoredProcedure

            myCommand2.Parameters.Add("p_empresa", OracleType.Number, 5).Value = _Empresa
            myCommand2.Parameters.Add("p_filial", OracleType.Number, 5).Value = _Filial
            myCommand2.Parameters.Add("p_competencia", OracleType.VarChar, 10).Value = "01/" + pdRelComissao.Value.ToString("MM/yyyy")
            ' The due date is sent as dd/MM/yyyy text, so the day of pdVencimento matters here,
            ' unlike the month pickers.
            myCommand2.Parameters.Add("p_vencimento", OracleType.VarChar, 10).Value = pdVencimento.Value.ToString("dd/MM/yyyy")
            myCommand2.Parameters.Add("p_retorno", OracleType.Number, 2).Direction = ParameterDirection.Output


            Try
                myConnection2.Open()
                myCommand2.ExecuteNonQuery()
                myConnection2.Close()
                retorno_print = myCommand2.Parameters("p_retorno").Value.ToString()
                retorno = myCommand2.Parameters("p_retorno").Value.ToString()
                ' Code 2 gets only a bare error message, other non-zero codes are shown raw, and
                ' success requires 0.
                If retorno = "2" Then
                    MessageBox.Show("ERRO!")
                ElseIf retorno <> "0" Then
                    MessageBox.Show("Erro: " + retorno_print)
                End If
            Catch ex As Exception
                MessageBox.Show("Erro: " + ex.ToString())
                myCommand2.Dispose()
                myConnection2.Dispose()
                myConnection2.Close()
                Exit Sub
            End Try
            myCommand2.Parameters.Clear()

            If retorno = "0" Then
                MessageBox.Show("Titulos gerados com sucesso!")
            End If

            myCommand2.Dispose()
            myConnection2.Dispose()
            myConnection2.Close()

            ' The grid is emptied whenever the call completes without an exception, so a new
            ' listing is needed to see which titles were generated.
            Dim cont_row As Integer = fg.Rows.Count - 1
            For cont_row2 As Integer = cont_row To 1 Step -1
                fg.RemoveItem(cont_row2)
            Next

        End If

    End Sub

    ''' <summary>
    ''' Same flow as btComissaoSel_Click but without the mark: every listed row gets the
    ''' GERAR_TITULO update, and the SQL's titulo_comissao_gerado = 'N' test skips commissions
    ''' already generated.
    ''' </summary>
    Private Sub btComissaoTodas_Click(sender As System.Object, e As System.EventArgs)


        If pode_gerar_titulo <> "S" Then
            MessageBox.Show("As comissões devem ser listadas ou marcadas antes de gerar os titulos!")
            Exit Sub
        End If

        If MessageBox.Show("Gerar titulo de todas comissões listadas, que ainda não foram geradas?", "Confirmação", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

            Dim cont As Integer
            Dim info As String
            Dim repres As String
            Dim competencia As String
            ' Walks all listed rows regardless of column 16, so the filters applied at listing
            ' time decide which commissions get flagged.
            For cont = 1 To fg.Rows.Count - 1
                Try
                    info = fg(cont, 1).ToString
                    repres = fg(cont, 5).ToString
                    competencia = "01/" + fg(cont, 7).ToString

                    ' Same statement and key as the selected-rows handler. A row the database
                    ' already records as generated matches nothing.
                    Dim CmdString As String = "UPDATE COML_MULTI_PLANO_COMISSAO SET GERAR_TITULO = 'S' " +
                                              "WHERE EMPRESA = " + _Empresa.ToString +
                                              " AND FILIAL = " + _Filial.ToString +
                                              " AND REPRES = :p_repres" +
                                              " AND TITULO = :p_titulo " +
                                              " and competencia = :p_competencia " +
                                              " and titulo_comissao_gerado = 'N'"

                    Dim myConnection As OracleConnection
                    Dim myCommand As OracleCommand
                    myConnection = Classe.ConexaoBanco()
                    myCommand = Classe.ConexaoComando(CmdString)
                    myCommand.Parameters.Add("p_repres", OracleType.VarChar).Value = repres
                    myCommand.Parameters.Add("p_titulo", OracleType.VarChar).Value = info
                    myCommand.Parameters.Add("p_competencia", OracleType.VarChar).Value = competencia
                    Try
                        myCommand.Connection = myConnection
                        myCommand.CommandType = CommandType.Text
                        myConnection.Open()
                        myCommand.ExecuteNonQuery()
                        myConnection.Close()
                    Catch ex As Exception
                        ' An update error ends the loop and skips the procedure; the empty outer
                        ' Catch only absorbs failures reading cells.
                        MessageBox.Show("Erro: " + ex.ToString)
                        myCommand.Dispose()
                        myConnection.Dispose()
                        myConnection.Close()
                        Exit Sub
                    End Try

                    myCommand.Dispose()
                    myConnection.Dispose()
                    myConnection.Close()

                Catch

                End Try
            Next

            Dim retorno As String = "0"
            Dim myConnection2 As OracleConnection
            Dim myCommand2 As OracleCommand
            Dim retorno_print As String
            myConnection2 = Classe.ConexaoBanco
            myCommand2 = Classe.ConexaoComando("P_COML_MULTI_PLANO_TIT_COM")
            myCommand2.Connection = myConnection2
            myCommand2.CommandType = CommandType.StoredProcedure

            myCommand2.Parameters.Add("p_empresa", OracleType.Number, 5).Value = _Empresa
            myCommand2.Parameters.Add("p_filial", OracleType.Number, 5).Value = _Filial
            ' As in btComissaoSel_Click, the procedure's month comes from pdRelComissao and its
            ' due date from pdVencimento.
            myCommand2.Parameters.Add("p_competencia", OracleType.VarChar, 10).Value = "01/" + pdRelComissao.Value.ToString("MM/yyyy")
            myCommand2.Parameters.Add("p_vencimento", OracleType.VarChar, 10).Value = pdVencimento.Value.ToString("dd/MM/yyyy")
            myCommand2.Parameters.Add("p_retorno", OracleType.Number, 2).Direction = ParameterDirection.Output


            Try
                myConnection2.Open()
                myCommand2.ExecuteNonQuery()
                myConnection2.Close()
                retorno_print = myCommand2.Parameters("p_retorno").Value.ToString()
                retorno = myCommand2.Parameters("p_retorno").Value.ToString()
                If retorno = "2" Then
                    MessageBox.Show("ERRO!")
                ElseIf retorno <> "0" Then
                    MessageBox.Show("Erro: " + retorno_print)
                End If
            Catch ex As Exception
                MessageBox.Show("Erro: " + ex.ToString())
                myCommand2.Dispose()
                myConnection2.Dispose()
                myConnection2.Close()
                Exit Sub
            End Try
            myCommand2.Parameters.Clear()

            If retorno = "0" Then
                MessageBox.Show("Titulos gerados com sucesso!")
            End If

            myCommand2.Dispose()
            myConnection2.Dispose()
            myConnection2.Close()

            ' The grid is emptied after the call, as in the selected-rows handler.
            Dim cont_row As Integer = fg.Rows.Count - 1
            For cont_row2 As Integer = cont_row To 1 Step -1
                fg.RemoveItem(cont_row2)
            Next

        End If
    End Sub


    ''' <summary>
    ''' Manager report for the pdRelComissao month. It requires a manager, lists the highest-level
    ''' commission rows of titles whose clients belong to that manager, recalculates each commission
    ''' with the manager's own percentage, and appends a TOTAIS row from a second aggregate query.
    ''' </summary>
    Private Sub btConsultaComGerentes_Click(sender As System.Object, e As System.EventArgs)

        ' The outer Try has an empty Catch, so an unexpected failure anywhere in the report simply
        ' stops it, leaving whatever rows were already added.
        Try
            'CONSULTA COMISSOES------------------------------------------------------------------------------------------------------------------------------------------------------

            Dim cont_row As Integer = fg.Rows.Count - 1
            For cont_row2 As Integer = cont_row To 1 Step -1
                fg.RemoveItem(cont_row2)
            Next

            ' This layout has no state column, so title generation stays disabled until the
            ' commission listing runs again.
            pode_gerar_titulo = "N"
            fg.Cols.Count = 17
            fg.Cols(0).Visible = False
            ' Column 16 is reused for the client name, and made visible again after the commission
            ' listing hid it.
            fg.Cols(16).Visible = True
            fg(0, 1) = "Título"
            fg(0, 2) = "Pedido"
            fg(0, 3) = "Emissão"
            fg(0, 4) = "Data Baixa"
            fg(0, 5) = "Representante"
            fg(0, 6) = "Nome Representante"
            fg(0, 7) = "Competência"
            fg(0, 8) = "Plano"
            fg(0, 9) = "Nivel"
            fg(0, 10) = "Nome Plano"
            fg(0, 11) = "Valor Recebido"
            fg(0, 12) = "Valor Base"
            fg(0, 13) = "% Comissão"
            fg(0, 14) = "Valor Comissão"
            fg(0, 15) = "Cliente"
            fg(0, 16) = "Nome Cliente"
            fg.Cols(1).Width = 80
            fg.Cols(2).Width = 80
            fg.Cols(3).Width = 80
            fg.Cols(4).Width = 80
            fg.Cols(5).Width = 80
            fg.Cols(6).Width = 200
            fg.Cols(7).Width = 80
            fg.Cols(8).Width = 80
            fg.Cols(9).Width = 80
            fg.Cols(10).Width = 160
            fg.Cols(11).Width = 100
            fg.Cols(12).Width = 100
            fg.Cols(13).Width = 80
            fg.Cols(14).Width = 100
            fg.Cols(15).Width = 80
            fg.Cols(16).Width = 200

            fg.Cols(1).AllowEditing = False
            fg.Cols(2).AllowEditing = False
            fg.Cols(3).AllowEditing = False
            fg.Cols(4).AllowEditing = False
            fg.Cols(5).AllowEditing = False
            fg.Cols(6).AllowEditing = False
            fg.Cols(7).AllowEditing = False
            fg.Cols(8).AllowEditing = False
            fg.Cols(9).AllowEditing = False
            fg.Cols(10).AllowEditing = False
            fg.Cols(11).AllowEditing = False
            fg.Cols(12).AllowEditing = False
            fg.Cols(13).AllowEditing = False
            fg.Cols(14).AllowEditing = False
            fg.Cols(15).AllowEditing = False
            fg.Cols(16).AllowEditing = False

            'Preenchendo grid
            Dim StrSql As String = ""
            Dim StrFiltros As String = ""

            If Not cbRepres.SelectedValue Is Nothing Then
                If cbRepres.SelectedValue.ToString.Length <> 0 Then
                    StrFiltros = StrFiltros + " and a.repres = :p_repres"
                End If
            End If

            Try
                ' A combo with nothing selected has a null SelectedValue, whose ToString throws.
                ' The Catch turns that into the same 'select a manager' message as an empty value.
                If String.IsNullOrEmpty(cbGerente.SelectedValue.ToString) Then
                    MessageBox.Show("Selecione um Gerente para emissão deste relatório!")
                    Exit Sub
                End If

            Catch
                MessageBox.Show("Selecione um Gerente para emissão deste relatório!")
                Exit Sub
            End Try

            If tbTitulo.Text.Length <> 0 Then
                StrFiltros = StrFiltros + " and a.titulo = :p_titulo"
            End If

            If tbPedido.Text.Length <> 0 Then
                StrFiltros = StrFiltros + " and a.pedido = :p_pedido"
            End If

            ' PERC_COMISSAO is the manager's coml_repres.comissao, not the stored percentage.
            ' valor_comissao is VALOR_BASE times that percentage over 100, rounded to 2 places: a
            ' base of 1000 at 2.5 gives 25.00. The max(nivel) subquery keeps only rows at the
            ' highest level recorded for each title in the month.
            StrSql = " SELECT A.EMPRESA, A.FILIAL, A.REPRES, d.cliente, f_sist_nome_correntista(d.empresa, d.cliente) nome_cliente, " +
                     " A.TITULO, A.VALOR_RECEBIDO, " +
                     " A.VALOR_BASE, " +
                     " (select comissao from coml_repres where codigo = :p_gerente) PERC_COMISSAO, " +
                     " to_char(A.DATA_BAIXA,'dd/MM/yyyy') data_baixa, To_char(A.COMPETENCIA,'MM/yyyy') COMPETENCIA, " +
                     " A.PLANO, To_char(A.EMISSAO_TITULO,'dd/MM/yyyy') emissao_titulo, B.NOME, " +
                     " C.DESCRICAO, a.nivel, " +
                     " round((A.VALOR_BASE * ( (select comissao from coml_repres where codigo = :p_gerente) /100)),2) valor_comissao, " +
                     " a.pedido " +
                     " FROM COML_MULTI_PLANO_COMISSAO A, SIST_CORRENTISTA B, COML_MULTI_PLANO C, coml_pedido D " +
                     " WHERE A.EMPRESA = " + _Empresa.ToString +
                     " AND A.FILIAL = " + _Filial.ToString +
                     " AND A.REPRES = B.CODIGO " +
                     " AND C.EMPRESA = A.EMPRESA AND C.FILIAL = A.FILIAL AND C.CODIGO = A.PLANO " +
                     " and A.competencia = '01/" + pdRelComissao.Value.ToString("MM/yyyy") + "'" +
                     " and d.pedido = a.pedido " +
                     " and d.empresa = a.empresa " +
                     " and d.filial = a.filial " +
                     " and D.CLIENTE in (select codigo from coml_cliente " +
                     "                   where vendedor_externo = :p_gerente)" +
                     " and a.nivel = (select max(nivel) from COML_MULTI_PLANO_COMISSAO " +
                     "               where titulo = a.titulo and empresa = a.empresa and filial = a.filial " +
                     "               and competencia = '01/" + pdRelComissao.Value.ToString("MM/yyyy") + "')" +
                        StrFiltros

            Dim myConnection As OracleConnection
            Dim Command As OracleCommand
            Dim myReader As OracleDataReader
            Dim linhafg As String
            Dim vlr, vl1, vl2 As String
            myConnection = Classe.ConexaoBanco()
            Command = Classe.ConexaoComando(StrSql)
            Command.Connection = myConnection
            Command.CommandType = CommandType.Text
            If tbTitulo.Text.Length <> 0 Then
                Command.Parameters.Add("p_titulo", OracleType.VarChar).Value = tbTitulo.Text
            End If
            If tbPedido.Text.Length <> 0 Then
                Command.Parameters.Add("p_pedido", OracleType.VarChar).Value = tbPedido.Text
            End If
            ' Bound every time, because the SQL always contains :p_gerente, three times, and this
            ' one named parameter supplies all of them.
            Command.Parameters.Add("p_gerente", OracleType.VarChar).Value = cbGerente.SelectedValue.ToString
            If Not cbRepres.SelectedValue Is Nothing AndAlso cbRepres.SelectedValue.ToString.Length <> 0 Then
                Command.Parameters.Add("p_repres", OracleType.VarChar).Value = cbRepres.SelectedValue.ToString
            End If
            Try
                myConnection.Open()
                myReader = Command.ExecuteReader
                While myReader.Read
                    ' If the manager has no coml_repres row, or the percentage is null,
                    ' valor_comissao is null, its conversion throws, and the inner Catch shows the
                    ' error with the rows read so far.
                    vlr = Convert.ToDouble(myReader("valor_recebido").ToString).ToString("###,###,##0.00")
                    vl1 = Convert.ToDouble(myReader("valor_base").ToString).ToString("###,###,##0.00")
                    vl2 = Convert.ToDouble(myReader("valor_comissao").ToString).ToString("###,###,##0.00")
                    linhafg = ""
                    ' Same columns 1 to 14 as the commission listing, then the client code and
                    ' name in 15 and 16, with no state or commission-title columns.
                    linhafg = Chr(9) + myReader("titulo").ToString + Chr(9) + myReader("pedido").ToString + Chr(9) + myReader("emissao_titulo").ToString +
                        Chr(9) + myReader("data_baixa").ToString + Chr(9) + myReader("repres").ToString +
                        Chr(9) + myReader("nome").ToString + Chr(9) + myReader("competencia").ToString +
                        Chr(9) + myReader("plano").ToString + Chr(9) + myReader("nivel").ToString + Chr(9) + myReader("descricao").ToString + Chr(9) +
                        vlr + Chr(9) + vl1 + Chr(9) + myReader("perc_comissao").ToString + Chr(9) + vl2 + Chr(9) + myReader("cliente").ToString + Chr(9) + myReader("nome_cliente").ToString
                    fg.AddItem(linhafg)


                End While

            Catch ex As Exception
                MessageBox.Show("Erro: " + ex.ToString)
                Command.Dispose()
                myConnection.Dispose()
                myConnection.Close()
            End Try

            Command.Dispose()
            myConnection.Dispose()
            myConnection.Close()


            ' The totals use the same filters, but the base summed is VALOR_BASE minus the row's
            ' stored valor_comissao, and the manager percentage applies to that difference. A base
            ' of 1000 with a stored commission of 50 at 2 percent adds 950 and 19.00. The TOTAIS
            ' row therefore does not equal the column sums of the detail rows.
            StrSql = " SELECT sum(A.VALOR_RECEBIDO) VALOR_RECEBIDO, sum(A.VALOR_BASE - a.valor_comissao) valor_base, " +
                     " sum(round(((A.VALOR_BASE - a.valor_comissao) * (  (select comissao from coml_repres where codigo = :p_gerente) /100)),2)) valor_comissao " +
                     " FROM COML_MULTI_PLANO_COMISSAO A, SIST_CORRENTISTA B, COML_MULTI_PLANO C, coml_pedido D " +
                     " WHERE A.EMPRESA = " + _Empresa.ToString +
                     " AND A.FILIAL = " + _Filial.ToString +
                     " AND A.REPRES = B.CODIGO " +
                     " AND C.EMPRESA = A.EMPRESA AND C.FILIAL = A.FILIAL AND C.CODIGO = A.PLANO " +
                     " and A.competencia = '01/" + pdRelComissao.Value.ToString("MM/yyyy") + "'" +
                     " and d.pedido = a.pedido " +
                     " and d.empresa = a.empresa " +
                     " and d.filial = a.filial " +
                     " and D.CLIENTE in (select codigo from coml_cliente " +
                     "                   where vendedor_externo = :p_gerente)" +
                     " and a.nivel = (select max(nivel) from COML_MULTI_PLANO_COMISSAO " +
                     "               where titulo = a.titulo and empresa = a.empresa and filial = a.filial " +
                     "               and competencia = '01/" + pdRelComissao.Value.ToString("MM/yyyy") + "')" +
                        StrFiltros

            myConnection = Classe.ConexaoBanco()
            Command = Classe.ConexaoComando(StrSql)
            Command.Connection = myConnection
            Command.CommandType = CommandType.Text
            If tbTitulo.Text.Length <> 0 Then
                Command.Parameters.Add("p_titulo", OracleType.VarChar).Value = tbTitulo.Text
            End If
            If tbPedido.Text.Length <> 0 Then
                Command.Parameters.Add("p_pedido", OracleType.VarChar).Value = tbPedido.Text
            End If
            ' The command is rebuilt for the second query with the same parameters, added under
            ' the same conditions.
            Command.Parameters.Add("p_gerente", OracleType.VarChar).Value = cbGerente.SelectedValue.ToString
            If Not cbRepres.SelectedValue Is Nothing AndAlso cbRepres.SelectedValue.ToString.Length <> 0 Then
                Command.Parameters.Add("p_repres", OracleType.VarChar).Value = cbRepres.SelectedValue.ToString
            End If
            Try
                myConnection.Open()
                myReader = Command.ExecuteReader
                ' Without GROUP BY the aggregate returns exactly one row. When nothing matches,
                ' the sums are null, the first conversion throws on the empty string, and the
                ' inner Catch leaves the report without a totals row.
                While myReader.Read
                    Try
                        vlr = Convert.ToDouble(myReader("valor_recebido").ToString).ToString("###,###,##0.00")
                        vl1 = Convert.ToDouble(myReader("valor_base").ToString).ToString("###,###,##0.00")
                        vl2 = Convert.ToDouble(myReader("valor_comissao").ToString).ToString("###,###,##0.00")
                        linhafg = ""
                        ' TOTAIS goes in column 1 and the ten tabs move on to column 11. The
                        ' amounts land under Valor Recebido (11), Valor Base (12) and Valor
                        ' Comissão (14), with column 13 left empty.
                        linhafg = Chr(9) + "TOTAIS" + Chr(9) + Chr(9) + Chr(9) + Chr(9) + Chr(9) + Chr(9) + Chr(9) + Chr(9) + Chr(9) + Chr(9) + _
                            vlr + Chr(9) + vl1 + Chr(9) + Chr(9) + vl2 + Chr(9) + Chr(9)
                        fg.AddItem(linhafg)
                    Catch
                        Exit Sub
                    End Try

                End While

            Catch ex As Exception
                MessageBox.Show("Erro: " + ex.ToString)
                Command.Dispose()
                myConnection.Dispose()
                myConnection.Close()
            End Try

            Command.Dispose()
            myConnection.Dispose()
            myConnection.Close()


        Catch
        End Try


    End Sub

End Class
