Imports System.Data.OracleClient

Module conn_oracle

    ''' <summary>
    ''' Built once, when the module is first used, from the form's IpOracle (the TNS alias of the
    ''' ERP's server), in the ERP's schema; later changes to the address don't reach it.
    ''' </summary>
    Private connstr As String = "Data Source=" & Atualiza.IpOracle & ";User Id=belvebex;Password=belvebex"

    ''' <summary>
    ''' Tables, readers and commands each get their own connection, as in conn_mysql; the reader's
    ''' connection is opened anew for each reader, since its callers don't close them.
    ''' </summary>
    Private connection As OracleConnection = New OracleConnection(connstr)
    Private connection2 As OracleConnection = New OracleConnection(connstr)
    Private connection3 As OracleConnection = New OracleConnection(connstr)

    Public Function ora_getDataReader(ByVal SQL As String) As OracleDataReader
        connection2.Close()
        connection2.Open()
        Dim command As OracleCommand = New OracleCommand(SQL, connection2)
        ora_getDataReader = command.ExecuteReader()
    End Function

    Public Function ora_getDataTable(ByVal SQL As String) As DataTable
        If connection.State = ConnectionState.Closed Then connection.Open()
        Dim dataTable As DataTable = New DataTable()
        Dim oracleAdapter As OracleDataAdapter = New OracleDataAdapter(New OracleCommand(SQL, connection))
        oracleAdapter.Fill(dataTable)
        ora_getDataTable = dataTable
    End Function

    Public Sub ora_executeQuery(ByVal SQL As String)
        If connection3.State = ConnectionState.Closed Then connection3.Open()
        Dim oracleCommand As OracleCommand = New OracleCommand(SQL, connection3)
        Try
            oracleCommand.ExecuteNonQuery()
        Finally
            connection3.Close()
        End Try
    End Sub

End Module
