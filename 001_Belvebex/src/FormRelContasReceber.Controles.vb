' Prints or charts the grid on whichever report tab is selected and refills the client combo box
' from what the user types. The print handler looks up the company caption once and then prints
' the selected tab's grid with a shared header naming the period from data_inicial to data_final.
' The chart handler hands the selected tab's chart table to a new FormGrafico with the column
' names for the X and Y axes. The tabs are checked in a fixed order, so only the first selected
' one is used.
Partial Public Class FormRelContasReceber
    Inherits System.Windows.Forms.Form

#Region "Controles"
    Private Sub BtImprimir_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' ExtendLastCol widens the last column to fill the page width, and ShowPreviewDialog opens
        ' a preview before anything is sent to the printer; every branch below uses these same
        ' flags.
        Dim _flags As C1.Win.C1FlexGrid.PrintGridFlags = C1.Win.C1FlexGrid.PrintGridFlags.ExtendLastCol Or C1.Win.C1FlexGrid.PrintGridFlags.ShowPreviewDialog
        Dim EMPRESA As String = ""
        ' The query joins the trade name with the company and branch numbers using Oracle's ||
        ' operator, so trade name "Loja" with empresa 1 and filial 2 gives "Loja(1/2)". This
        ' lookup runs even when no tab matches and nothing gets printed.
        EMPRESA = Classe.DBRetornaValor("Select fantasia||'('||empresa||'/'||filial||')' from sist_empresa where empresa = " & _empresa & " and filial = " & _filial)

        ' Only one grid is printed: the first tab in this chain that reports IsSelected. If no
        ' listed tab is selected, the handler does nothing.
        If GuiaVencto.IsSelected Then
            fgVencto.PrintParameters.HeaderFont = New Font("Arial Narrow", 6, FontStyle.Bold)
            fgVencto.PrintParameters.FooterFont = New Font("Arial Narrow", 6, FontStyle.Italic)
            ' In C1FlexGrid header and footer strings, tabs split the text into left, centre and
            ' right parts, and {0} and {1} are replaced by the page number and the page count.
            ' Convert.ToDateTime throws a FormatException if either date box holds text that is
            ' not a date.
            fgVencto.PrintGrid("rel0952", _flags, EMPRESA & "  [0952] Contas a receber no período de: " & Convert.ToDateTime(data_inicial.Text).ToShortDateString & " à " & Convert.ToDateTime(data_final.Text).ToShortDateString & vbTab & vbTab & "Impresso em: " & Convert.ToDateTime(Date.Now).ToString, vbTab & " - Página {0} de {1}" & vbTab & "Belvebex Tecnologia")

        ElseIf GuiaEmissao.IsSelected Then
            fgEmissao.PrintParameters.HeaderFont = New Font("Arial Narrow", 6, FontStyle.Bold)
            fgEmissao.PrintParameters.FooterFont = New Font("Arial Narrow", 6, FontStyle.Italic)
            fgEmissao.PrintGrid("rel0952", _flags, EMPRESA & "  [0952] Contas a receber no período de: " & Convert.ToDateTime(data_inicial.Text).ToShortDateString & " à " & Convert.ToDateTime(data_final.Text).ToShortDateString & vbTab & vbTab & "Impresso em: " & Convert.ToDateTime(Date.Now).ToString, vbTab & " - Página {0} de {1}" & vbTab & "Belvebex Tecnologia")

        ElseIf GuiaContaBanco.IsSelected Then
            fgContaBanco.PrintParameters.HeaderFont = New Font("Arial Narrow", 6, FontStyle.Bold)
            fgContaBanco.PrintParameters.FooterFont = New Font("Arial Narrow", 6, FontStyle.Italic)
            fgContaBanco.PrintGrid("rel0952", _flags, EMPRESA & "  [0952] Contas a receber no período de: " & Convert.ToDateTime(data_inicial.Text).ToShortDateString & " à " & Convert.ToDateTime(data_final.Text).ToShortDateString & vbTab & vbTab & "Impresso em: " & Convert.ToDateTime(Date.Now).ToString, vbTab & " - Página {0} de {1}" & vbTab & "Belvebex Tecnologia")

        ElseIf GuiaCliente.IsSelected Then
            fgCliente.PrintParameters.HeaderFont = New Font("Arial Narrow", 6, FontStyle.Bold)
            fgCliente.PrintParameters.FooterFont = New Font("Arial Narrow", 6, FontStyle.Italic)
            fgCliente.PrintGrid("rel0952", _flags, EMPRESA & "  [0952] Contas a receber no período de: " & Convert.ToDateTime(data_inicial.Text).ToShortDateString & " à " & Convert.ToDateTime(data_final.Text).ToShortDateString & vbTab & vbTab & "Impresso em: " & Convert.ToDateTime(Date.Now).ToString, vbTab & " - Página {0} de {1}" & vbTab & "Belvebex Tecnologia")

        ElseIf GuiaRepresentante.IsSelected Then
            fgRepresentante.PrintParameters.HeaderFont = New Font("Arial Narrow", 6, FontStyle.Bold)
            fgRepresentante.PrintParameters.FooterFont = New Font("Arial Narrow", 6, FontStyle.Italic)
            fgRepresentante.PrintGrid("rel0952", _flags, EMPRESA & "  [0952] Contas a receber no período de: " & Convert.ToDateTime(data_inicial.Text).ToShortDateString & " à " & Convert.ToDateTime(data_final.Text).ToShortDateString & vbTab & vbTab & "Impresso em: " & Convert.ToDateTime(Date.Now).ToString, vbTab & " - Página {0} de {1}" & vbTab & "Belvebex Tecnologia")

        ElseIf GuiaCidade.IsSelected Then
            fgCidade.PrintParameters.HeaderFont = New Font("Arial Narrow", 6, FontStyle.Bold)
            fgCidade.PrintParameters.FooterFont = New Font("Arial Narrow", 6, FontStyle.Italic)
            fgCidade.PrintGrid("rel0952", _flags, EMPRESA & "  [0952] Contas a receber no período de: " & Convert.ToDateTime(data_inicial.Text).ToShortDateString & " à " & Convert.ToDateTime(data_final.Text).ToShortDateString & vbTab & vbTab & "Impresso em: " & Convert.ToDateTime(Date.Now).ToString, vbTab & " - Página {0} de {1}" & vbTab & "Belvebex Tecnologia")

        ElseIf GuiaCobranca.IsSelected Then
            fgCobranca.PrintParameters.HeaderFont = New Font("Arial Narrow", 6, FontStyle.Bold)
            fgCobranca.PrintParameters.FooterFont = New Font("Arial Narrow", 6, FontStyle.Italic)
            fgCobranca.PrintGrid("rel0952", _flags, EMPRESA & "  [0952] Contas a receber no período de: " & Convert.ToDateTime(data_inicial.Text).ToShortDateString & " à " & Convert.ToDateTime(data_final.Text).ToShortDateString & vbTab & vbTab & "Impresso em: " & Convert.ToDateTime(Date.Now).ToString, vbTab & " - Página {0} de {1}" & vbTab & "Belvebex Tecnologia")

        ElseIf GuiaContaReceita.IsSelected Then
            ' The revenue-account tab prints the fgContaCusto grid, and the chart handler likewise
            ' uses its dtContaCustoGrafico table.
            fgContaCusto.PrintParameters.HeaderFont = New Font("Arial Narrow", 6, FontStyle.Bold)
            fgContaCusto.PrintParameters.FooterFont = New Font("Arial Narrow", 6, FontStyle.Italic)
            fgContaCusto.PrintGrid("rel0952", _flags, EMPRESA & "  [0952] Contas a receber no período de: " & Convert.ToDateTime(data_inicial.Text).ToShortDateString & " à " & Convert.ToDateTime(data_final.Text).ToShortDateString & vbTab & vbTab & "Impresso em: " & Convert.ToDateTime(Date.Now).ToString, vbTab & " - Página {0} de {1}" & vbTab & "Belvebex Tecnologia")

        End If

    End Sub

    Private Sub BtGrafico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The chart form is created before any tab is checked. If no listed tab is selected, it is
        ' never shown.
        Dim frm As New FormGrafico

        If GuiaVencto.IsSelected Then
            ' The new DataTable is replaced at once by the tab's chart table. Every branch passes
            ' "valor_aberto" as the Y column and only changes the X column to match the tab's
            ' grouping.
            frm.dt = New DataTable
            frm.dt = dtVenctoGrafico
            frm.CampoX = "vencto"
            frm.CampoY = "valor_aberto"

            frm.Show()

        ElseIf GuiaEmissao.IsSelected Then
            frm.dt = New DataTable
            frm.dt = dtEmissaoGrafico
            frm.CampoX = "emissao"
            frm.CampoY = "valor_aberto"
            frm.Show()

        ElseIf GuiaContaBanco.IsSelected Then
            frm.dt = New DataTable
            frm.dt = dtContaBancoGrafico
            frm.CampoX = "conta_banco"
            frm.CampoY = "valor_aberto"
            frm.Show()

        ElseIf GuiaCliente.IsSelected Then
            frm.dt = New DataTable
            frm.dt = dtClienteGrafico
            frm.CampoX = "nome_cliente"
            frm.CampoY = "valor_aberto"
            frm.Show()

        ElseIf GuiaRepresentante.IsSelected Then
            frm.dt = New DataTable
            frm.dt = dtRepresentanteGrafico
            frm.CampoX = "nome_repres"
            frm.CampoY = "valor_aberto"
            frm.Show()

        ElseIf GuiaCidade.IsSelected Then
            frm.dt = New DataTable
            frm.dt = dtCidadeGrafico
            frm.CampoX = "desc_cidade"
            frm.CampoY = "valor_aberto"
            frm.Show()

        ElseIf GuiaCobranca.IsSelected Then
            frm.dt = New DataTable
            frm.dt = dtCobrancaGrafico
            frm.CampoX = "desc_cobranca"
            frm.CampoY = "valor_aberto"
            frm.Show()

        ElseIf GuiaContaReceita.IsSelected Then
            frm.dt = New DataTable
            frm.dt = dtContaCustoGrafico
            frm.CampoX = "desc_conta_custo"
            frm.CampoY = "valor_aberto"
            frm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Reruns the client query on every text change. A client with no trade name (nome_fantasia
    ''' null) is listed under nome, followed by its code, e.g. "Mercado (15)". Only rows with baixa
    ''' null are included.
    ''' </summary>
    Private Sub tbCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim sqlCliente As String
        ' Typed apostrophes are doubled so the text stays inside the SQL string literal. Only the
        ' pattern goes through upper, so typing "silva" searches for '%SILVA%'. The union adds one
        ' extra row with code -1, and "order by 2" sorts by the display name.
        sqlCliente = " select codigo, decode(nome_fantasia,null,nome,nome_fantasia)||' ('||codigo||')' nome " & _
                           " from v_coml_cliente " & _
                           " where baixa is null " & _
                           " and decode(nome_fantasia,null,nome,nome_fantasia) like upper('%" & tbCliente.Text.Replace("'", "''") & "%')" & _
                           " union all " & _
                           " select -1 codigo, 'Todos os clientes' nome from dual " & _
                           " order by 2"
        ' Fills cbCliente from the query, using codigo as the value column and nome as the text
        ' column.
        Belvebex.[Default].PreencherCbo(cbCliente, "codigo", "nome", sqlCliente)
        cbCliente.SelectedValue = -1
    End Sub

#End Region

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, not during finalization, so the
        ' designer components are released only then. components stays Nothing when the designer
        ' created none.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base Form cleanup runs on both paths, whatever the value of disposing.
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
