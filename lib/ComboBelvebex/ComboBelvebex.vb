Imports System.Data.OracleClient
Imports C1.Win.C1TrueDBGrid

''' <summary>
''' The lists the screens drop down in their grids' cells and combos: each dropdown is filled from
''' the session's table, added hidden to the form, and translates the code in the cell to its name.
''' </summary>
Public Class ComboBelvebex

    ''' <summary>Rows of sql on the session, its values bound as :p0, :p1...</summary>
    Private Shared Function Tabela(ByVal sessao As String, ByVal sql As String, ByVal ParamArray valores() As Object) As DataTable
        ' The rows are filled through a connection taken from a ClasseBelvebex set to the session.
        ' The Using block disposes that connection once Fill has run, so the returned DataTable
        ' holds its rows by itself, and each call opens a connection of its own.
        Dim lida As New DataTable()
        Using cn As OracleConnection = New Global.ClasseBelvebex.ClasseBelvebex() With {.Sessao = sessao}.ConexaoBanco()
            Dim comando As New OracleCommand(sql, cn)
            ' Each value becomes the parameter named p plus its position, so the first argument
            ' answers :p0 in the SQL and the second :p1. A query with no placeholders is called
            ' with no values, and the loop adds nothing.
            For i As Integer = 0 To valores.Length - 1
                comando.Parameters.Add(New OracleParameter("p" & i, valores(i)))
            Next
            Call New OracleDataAdapter(comando).Fill(lida)
        End Using
        Return lida
    End Function

    ''' <summary>
    ''' Builds the dropdown that a grid column or combo uses as its list: it stays hidden on the
    ''' form, keeps the codes of the valor column and shows the text of the descricao column.
    ''' </summary>
    Private Shared Function Lista(ByVal sessao As String, ByVal estilo As Decimal, ByVal form As Form, ByVal sql As String, ByVal valor As String, ByVal descricao As String, ByVal ParamArray valores() As Object) As C1TrueDBDropdown
        Dim dropdown As New C1TrueDBDropdown()
        dropdown.Visible = False
        ' The style is shifted by one before the cast. An estilo of 0 selects the VisualStyle
        ' whose value is 1, and an estilo of 2 selects 3. CInt rounds a fractional estilo first,
        ' with .5 going to the even number.
        dropdown.VisualStyle = CType(CInt(estilo) + 1, VisualStyle)
        ' Added to the form's controls before binding, so it lives and is disposed with the form
        ' while never being drawn.
        form.Controls.Add(dropdown)
        dropdown.ValueMember = valor
        dropdown.DisplayMember = descricao
        ' With ValueTranslate on, a cell that holds a code from the valor column shows the
        ' descricao text of the matching row instead.
        dropdown.ValueTranslate = True
        ' Bound last, after the value and display members are set; the rows come from Tabela, with
        ' any values passed on as :p0, :p1 and so on.
        dropdown.DataSource = Tabela(sessao, sql, valores)
        Return dropdown
    End Function

    Public Shared Function DropDownFiscNatOperacao(ByVal sessao As String, ByVal estilo As Decimal, ByVal empresa As Integer, ByVal form As Form) As C1TrueDBDropdown
        ' Natures of operation of the given company only, bound as :p0 and ordered by cfop, then
        ' sequencia. One cfop can appear in several rows with different sequencia values.
        Return Lista(sessao, estilo, form, "select cfop, tipo_saida, descricao, sequencia from fisc_nat_operacao where empresa = :p0 order by cfop, sequencia", "cfop", "descricao", empresa)
    End Function

    Public Shared Function DropDownSist_Estado(ByVal sessao As String, ByVal estilo As Decimal, ByVal empresa As Integer, ByVal form As Form) As C1TrueDBDropdown
        Return Lista(sessao, estilo, form, "select codigo, descricao, sigla from sist_estado order by descricao", "codigo", "descricao")
    End Function

    Public Shared Function DropDownRegiao(ByVal sessao As String, ByVal estilo As Decimal, ByVal empresa As Integer, ByVal form As Form) As C1TrueDBDropdown
        Return Lista(sessao, estilo, form, "select regiao, nome from coml_regiao order by nome", "regiao", "nome")
    End Function

    Public Shared Function DropDownBanco(ByVal sessao As String, ByVal estilo As Decimal, ByVal empresa As Integer, ByVal form As Form) As C1TrueDBDropdown
        Return Lista(sessao, estilo, form, "select codigo, nome from sist_banco order by nome", "codigo", "nome")
    End Function

    Public Shared Function DropDownMarca(ByVal sessao As String, ByVal estilo As Decimal, ByVal empresa As Integer, ByVal form As Form) As C1TrueDBDropdown
        ' Brands are filtered by company through :p0 and listed by description.
        Return Lista(sessao, estilo, form, "select codigo, descricao from enge_produto_marca where empresa = :p0 order by descricao", "codigo", "descricao", empresa)
    End Function

    Public Shared Function DropDownContaContabil(ByVal sessao As String, ByVal estilo As Decimal, ByVal empresa As Integer, ByVal form As Form) As C1TrueDBDropdown
        ' The chart of accounts of the company is listed in account order, not by name.
        Return Lista(sessao, estilo, form, "select conta, descricao from ctbl_plano_contas where empresa = :p0 order by conta", "conta", "descricao", empresa)
    End Function

    Public Shared Function DropDownTipoEstoque(ByVal sessao As String, ByVal estilo As Decimal, ByVal empresa As Integer, ByVal form As Form) As C1TrueDBDropdown
        Return Lista(sessao, estilo, form, "select estoque, nome from esto_tipo order by nome", "estoque", "nome")
    End Function

    ''' <summary>The representatives of the session in the combo, none selected.</summary>
    Public Shared Sub ComboRepresentante(ByVal sessao As String, ByVal estilo As Decimal, ByVal empresa As Integer, ByVal combo As C1.Win.C1List.C1Combo, ByVal todos As Boolean)
        ' Display and value members are set before the data source, so the binding uses nome as
        ' the text and codigo as the value from the start.
        combo.DisplayMember = "nome"
        combo.ValueMember = "codigo"
        combo.DataSource = Tabela(sessao, "select codigo, nome from v_coml_repres order by nome")
        ' An index of -1 after binding clears the selection that binding makes on the first row,
        ' so the screen starts with no representative chosen.
        combo.SelectedIndex = -1
    End Sub
End Class
