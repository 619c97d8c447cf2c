Imports C1.Win.C1FlexGrid

Partial Public Class FormRelContasReceber
    Inherits System.Windows.Forms.Form

#Region " Planilhas "

    ''' <summary>Lists the due-date tab, the one the form opens on.</summary>
    Private Sub MontaPlanilhaVencto()
        ' Builds the due-date grid grouped on the "quebra_vencto" column, opened to the level
        ' stored for this tab.
        MontaPlanilha(fgVencto, "quebra_vencto", nivelContraidoVencto)
    End Sub

    ''' <summary>
    ''' Lists the selected tab's titles from GetDataSource in its grid, in the table's sort order,
    ''' with a subtotal of the open, corrected and commission values for each group of the tab's
    ''' key and a grand total, opened down to the tab's tree level.
    ''' </summary>
    Private Sub MontaPlanilha(ByVal fg As DataTree.C1FlexDataTree, ByVal quebra As String, ByVal nivel As Integer)
        ' The data is fetched again on every build, so each build shows current titles rather than
        ' a cached table.
        Dim dt As DataTable = GetDataSource()
        ' Removes any subtotal rows from an earlier build before the grid is rebound and totals
        ' are added again.
        fg.Subtotal(AggregateEnum.Clear)
        fg.DataSource = dt.DefaultView
        ' The tree's expand and collapse buttons are drawn in the "vazio" column.
        fg.Tree.Column = fg.Cols("vazio").Index
        For Each coluna As String In New String() {"valor_aberto", "valor_corrigido", "valor_comissao"}
            ' A value column missing from the returned table is skipped, so it gets no N2 format
            ' and no totals.
            If dt.Columns.Contains(coluna) Then
                fg.Cols(coluna).Format = "N2"
                ' Level -1 grouped on -1 makes one grand-total row for the whole grid, labelled
                ' "Total geral".
                fg.Subtotal(AggregateEnum.Sum, -1, -1, fg.Cols(coluna).Index, "Total geral")
                ' Level 0 adds a subtotal each time the key column changes between consecutive
                ' rows, captioned with the key's value. The rows must arrive sorted by that key,
                ' or the same key gets several subtotals.
                fg.Subtotal(AggregateEnum.Sum, 0, fg.Cols(quebra).Index, fg.Cols(coluna).Index, "{0}")
            End If
        Next
        ' Reapplies the tab's stored level, so a rebuild keeps the depth the user last chose.
        fg.Tree.Show(nivel)
    End Sub

    ''' <summary>Opens or closes one tree level of the selected tab's grid, between 0 and its last level.</summary>
    Private Sub MudaNivel(ByVal passo As Integer)
        ' Each tab keeps its own level. The "ContaReceita" tab stores its level in the ContaCusto
        ' fields and moves the fgContaCusto grid.
        If GuiaVencto.IsSelected Then
            nivelContraidoVencto = MostraNivel(fgVencto, nivelContraidoVencto + passo, maxNiveisVencto)
        ElseIf GuiaEmissao.IsSelected Then
            nivelContraidoEmissao = MostraNivel(fgEmissao, nivelContraidoEmissao + passo, maxNiveisEmissao)
        ElseIf GuiaContaBanco.IsSelected Then
            nivelContraidoContaBanco = MostraNivel(fgContaBanco, nivelContraidoContaBanco + passo, maxNiveisContaBanco)
        ElseIf GuiaCliente.IsSelected Then
            nivelContraidoCliente = MostraNivel(fgCliente, nivelContraidoCliente + passo, maxNiveisCliente)
        ElseIf GuiaRepresentante.IsSelected Then
            nivelContraidoRepresentante = MostraNivel(fgRepresentante, nivelContraidoRepresentante + passo, maxNiveisRepresentante)
        ElseIf GuiaCidade.IsSelected Then
            nivelContraidoCidade = MostraNivel(fgCidade, nivelContraidoCidade + passo, maxNiveisCidade)
        ElseIf GuiaCobranca.IsSelected Then
            nivelContraidoCobranca = MostraNivel(fgCobranca, nivelContraidoCobranca + passo, maxNiveisCobranca)
        ElseIf GuiaContaReceita.IsSelected Then
            nivelContraidoContaCusto = MostraNivel(fgContaCusto, nivelContraidoContaCusto + passo, maxNiveisContaCusto)
        End If
    End Sub

    ''' <summary>
    ''' Clamps the requested level to 0..maximo and returns it, so the caller stores the clamped
    ''' value. For example, with maximo 2, a request for 3 gives 2 and a request for -1 gives 0.
    ''' Repeated clicks past either end therefore do not pile up.
    ''' </summary>
    Private Function MostraNivel(ByVal fg As DataTree.C1FlexDataTree, ByVal nivel As Integer, ByVal maximo As Integer) As Integer
        nivel = Math.Max(0, Math.Min(nivel, maximo))
        fg.Tree.Show(nivel)
        Return nivel
    End Function

    ''' <summary>The grid of the selected tab.</summary>
    Private Function GradeSelecionada() As DataTree.C1FlexDataTree
        If GuiaVencto.IsSelected Then Return fgVencto
        If GuiaEmissao.IsSelected Then Return fgEmissao
        If GuiaContaBanco.IsSelected Then Return fgContaBanco
        If GuiaCliente.IsSelected Then Return fgCliente
        If GuiaRepresentante.IsSelected Then Return fgRepresentante
        If GuiaCidade.IsSelected Then Return fgCidade
        If GuiaCobranca.IsSelected Then Return fgCobranca
        ' Any tab not matched above, including the "ContaReceita" tab, falls through to
        ' fgContaCusto.
        Return fgContaCusto
    End Function

#End Region

#Region " Botões "

    ''' <summary>
    ''' Only the selected tab is rebuilt. Other tabs keep their previous contents until they are
    ''' built while selected.
    ''' </summary>
    Private Sub BtGerarConsulta_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If GuiaVencto.IsSelected Then
            MontaPlanilhaVencto()
        ElseIf GuiaEmissao.IsSelected Then
            MontaPlanilha(fgEmissao, "quebra_emissao", nivelContraidoEmissao)
        ElseIf GuiaContaBanco.IsSelected Then
            MontaPlanilha(fgContaBanco, "conta_banco", nivelContraidoContaBanco)
        ElseIf GuiaCliente.IsSelected Then
            MontaPlanilha(fgCliente, "nome_cliente", nivelContraidoCliente)
        ElseIf GuiaRepresentante.IsSelected Then
            MontaPlanilha(fgRepresentante, "nome_repres", nivelContraidoRepresentante)
        ElseIf GuiaCidade.IsSelected Then
            MontaPlanilha(fgCidade, "desc_cidade", nivelContraidoCidade)
        ElseIf GuiaCobranca.IsSelected Then
            MontaPlanilha(fgCobranca, "desc_cobranca", nivelContraidoCobranca)
        Else
            MontaPlanilha(fgContaCusto, "desc_conta_custo", nivelContraidoContaCusto)
        End If
    End Sub

    Private Sub bt_expandir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Opens one more level on the selected tab, stopping at that tab's maximum.
        MudaNivel(1)
    End Sub

    Private Sub bt_contrair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Closes one level on the selected tab, stopping at level 0.
        MudaNivel(-1)
    End Sub

    Private Sub bt_retirarCores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MostrarCores()
    End Sub

    Private Sub BtExportarExcel_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DialogoBox.FileName = "rel0952.xls"
        DialogoBox.Filter = "Arquivos de Excel |*.xls"
        ' Export goes ahead only when the dialog is confirmed with a non-empty file name.
        If DialogoBox.ShowDialog() = System.Windows.Forms.DialogResult.OK AndAlso DialogoBox.FileName.Length > 0 Then
            ' Writes the grid as built, with its subtotal rows, and IncludeFixedCells adds the
            ' header rows as well.
            GradeSelecionada().SaveExcel(DialogoBox.FileName, FileFlags.IncludeFixedCells)
        End If
    End Sub

#End Region

End Class
