Imports System.Data.OracleClient
Imports ClasseBelvebex

''' <summary>The adapters of the finance tables (collection types, title situations, returned-cheque reasons, payable title types, payment forms).</summary>
Public Class SFinanceiro

    ''' <summary>
    ''' Each adapter comes from Adaptador.Tabela with the table, its columns, its key column and a
    ''' filter. In the filter, nvl puts the row's own codigo in place of a null :codigo, so a null
    ''' matches every row and a value matches only that code.
    ''' </summary>
    Public Shared Function CREC_COBRANCA(ByVal sessao As String) As OracleDataAdapter
        Return Adaptador.Tabela(sessao, "crec_cobranca", "codigo, nome, titulo_descontado", "codigo", "codigo = nvl(:codigo, codigo)")
    End Function

    Public Shared Function CREC_TITULO_SITUACAO(ByVal sessao As String) As OracleDataAdapter
        Return Adaptador.Tabela(sessao, "crec_titulo_situacao", "codigo, nome, permite_movto", "codigo", "codigo = nvl(:codigo, codigo)")
    End Function

    Public Shared Function CREC_ALINEA(ByVal sessao As String) As OracleDataAdapter
        ' Same filter as the other tables; the third column, cheque_devolvido, is kept as read
        ' from the table.
        Return Adaptador.Tabela(sessao, "crec_alinea", "codigo, nome, cheque_devolvido", "codigo", "codigo = nvl(:codigo, codigo)")
    End Function

    Public Shared Function CPAG_TITULO_TIPO(ByVal sessao As String) As OracleDataAdapter
        ' Payable title types carry only code and name, with no flag column.
        Return Adaptador.Tabela(sessao, "cpag_titulo_tipo", "codigo, nome", "codigo", "codigo = nvl(:codigo, codigo)")
    End Function

    Public Shared Function CPAG_BORDERO_FORMA_LANCTO(ByVal sessao As String) As OracleDataAdapter
        Return Adaptador.Tabela(sessao, "cpag_bordero_forma_lancto", "codigo, descricao", "codigo", "codigo = nvl(:codigo, codigo)")
    End Function
End Class
