' Wraps three shared MySQL connections built from one connection string, each tied to one kind of
' call: connection fills DataTables, connection2 serves readers, and connection3 runs
' parameterized commands. Each public call opens its connection only if that connection is closed,
' and leaves it open afterwards. mysql_executeQuery is the exception: it closes both connection3
' and connection2 when it finishes. Callers therefore need to finish with any reader from
' mysql_getDataReader before calling mysql_executeQuery.
Imports MySql.Data
Imports MySql.Data.MySqlClient

Module conn_mysql

    ''' <summary>
    ''' Built once, when the module is first used, from the form's IpMysql and the user and password
    ''' in the program's .config file; later changes to the address don't reach it. Connect Timeout
    ''' 28800 s is 8 hours; Command Timeout 128800 s is about 35.8 hours.
    ''' </summary>
    Private connstr As String = "Database=taltavex1;Data Source=" & Atualiza.IpMysql & ";User Id=" & Configuration.ConfigurationManager.AppSettings("UsuarioMysql") & ";Password=" & Configuration.ConfigurationManager.AppSettings("SenhaMysql") & "; Connect Timeout=28800; Command Timeout=128800"

    Private connection As MySqlConnection = New MySqlConnection(connstr)
    Private connection2 As MySqlConnection = New MySqlConnection(connstr)
    Private connection3 As MySqlConnection = New MySqlConnection(connstr)

    Private Sub mysql_createConnection()
        connection.Open()
    End Sub

    Private Sub mysql_checkConnection()
        If (connection Is Nothing OrElse connection.State = ConnectionState.Closed) Then
        mysql_createConnection()
        End If
    End Sub


    Private Sub mysql_createConnection3()
        ' Close on a connection that is already closed does nothing, so when reached through the
        ' check this amounts to just Open.
        connection3.Close()
        connection3.Open()
    End Sub

    Private Sub mysql_checkConnection3()
        If (connection3 Is Nothing OrElse connection3.State = ConnectionState.Closed) Then
        mysql_createConnection3()
        End If
    End Sub

    Private Sub mysql_createConnection2()
        connection2.Close()
        connection2.Open()
    End Sub

    Private Sub mysql_checkConnection2()
        If (connection2 Is Nothing OrElse connection2.State = ConnectionState.Closed) Then
        mysql_createConnection2()
        End If
    End Sub

    Public Function mysql_getDataReader(ByVal SQL As String) As MySqlDataReader

        mysql_checkConnection2()
        Dim command As MySqlCommand = New MySqlCommand(SQL, connection2)
        Dim dataReader As MySqlDataReader

        ' The reader keeps connection2 busy until the caller closes it or mysql_executeQuery
        ' closes connection2.
        dataReader = command.ExecuteReader()

        mysql_getDataReader = dataReader

    End Function


    Public Function mysql_getDataTable(ByVal SQL As String) As DataTable

        mysql_checkConnection()
        Dim command As MySqlCommand = New MySqlCommand(SQL, connection)

        Dim mySqlAdapter As MySqlDataAdapter
        Dim dataTable As DataTable = New DataTable()

        mySqlAdapter = New MySqlDataAdapter(command)
        ' Fill on a connection that is already open leaves it open, so later calls reuse it
        ' without reopening.
        mySqlAdapter.Fill(dataTable)

        mysql_getDataTable = dataTable
    End Function

    Public Sub mysql_executeQuery(ByVal SQL As String, ByVal ParamArray valores() As Object)
        mysql_checkConnection3()
        Dim mySqlCommand As MySqlCommand = New MySqlCommand(SQL, connection3)
        For i As Integer = 0 To valores.Length - 1
            ' Values bind by position: with mysql_executeQuery("UPDATE t SET a=@p0 WHERE b=@p1",
            ' x, y), x fills @p0 and y fills @p1.
            mySqlCommand.Parameters.AddWithValue("@p" & i, valores(i))
        Next
        mySqlCommand.ExecuteNonQuery()

        connection3.Close()
        ' Closing connection2 also ends any reader from mysql_getDataReader that is still open on
        ' it.
        connection2.Close()

    End Sub

End Module
