Imports System.Data.OracleClient

''' <summary>The ERP's database, session BELVEBEX, as the VB tests seed and read it.</summary>
Friend Module BancoErp

    Public Sub Erp(ByVal sql As String)
        Using cn As New OracleConnection("Data Source=BELVEBEX;User Id=belvebex;Password=belvebex")
            cn.Open()
            Call New OracleCommand(sql, cn).ExecuteNonQuery()
        End Using
    End Sub

    Public Function ErpValor(ByVal sql As String) As String
        Using cn As New OracleConnection("Data Source=BELVEBEX;User Id=belvebex;Password=belvebex")
            cn.Open()
            Return Convert.ToString(New OracleCommand(sql, cn).ExecuteScalar())
        End Using
    End Function
End Module
