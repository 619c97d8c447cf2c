// Stand-in for System.Data.OracleClient (no Oracle client library can be had here): the classes the
// program calls, handing the work on to PostgreSQL 15 with orafce through Npgsql. An Oracle user is
// a PostgreSQL role with a schema of the same name; a data source (TNS alias or DESCRIPTION) resolves
// through OracleClient.xml beside this assembly.
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data.Common;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;
using Npgsql;
using NpgsqlTypes;

namespace System.Data.OracleClient
{
    public enum OracleType
    {
        BFile = 1, Blob = 2, Char = 3, Clob = 4, Cursor = 5, DateTime = 6, IntervalDayToSecond = 7,
        IntervalYearToMonth = 8, LongRaw = 9, LongVarChar = 10, NChar = 11, NClob = 12, Number = 13,
        NVarChar = 14, Raw = 15, RowId = 16, Timestamp = 18, TimestampLocal = 19, TimestampWithTZ = 20,
        VarChar = 22, Byte = 23, UInt16 = 24, UInt32 = 25, SByte = 26, Int16 = 27, Int32 = 28, Float = 29, Double = 30
    }

    [Serializable]
    public sealed class OracleException : DbException
    {
        public OracleException(string mensagem, Exception interna) : base(mensagem, interna) { }
        public int Code
        {
            get
            {
                var pg = InnerException as PostgresException;
                if (pg == null) return 0;
                // Only three PostgreSQL SQLSTATEs map to Oracle numbers: 23505 gives 1 and 42P01
                // gives 942. Any other PostgreSQL error reads as 20000, and a non-PostgreSQL inner
                // exception reads as 0. The real client reports Oracle's own error number instead.
                return pg.SqlState == "23505" ? 1 : pg.SqlState == "42P01" ? 942 : 20000;
            }
        }
    }

    public sealed class OracleConnection : DbConnection, ICloneable
    {
        NpgsqlConnection conexao;
        string texto = "";

        public OracleConnection() { }
        public OracleConnection(string connectionString) { texto = connectionString ?? ""; }

        internal NpgsqlConnection Interna { get { return conexao; } }

        public override string ConnectionString { get { return texto; } set { texto = value ?? ""; } }
        public override string Database { get { return conexao == null ? "" : conexao.Database; } }
        public override string DataSource { get { return Valor("data source"); } }
        /// <summary>
        /// Gives the PostgreSQL server's version string, not an Oracle version as the real
        /// OracleConnection does.
        /// </summary>
        public override string ServerVersion { get { return conexao == null ? "" : conexao.ServerVersion; } }
        public override ConnectionState State { get { return conexao == null ? ConnectionState.Closed : conexao.State; } }

        string Valor(string chave)
        {
            foreach (string par in texto.Split(';'))
            {
                int igual = par.IndexOf('=');
                if (igual > 0 && par.Substring(0, igual).Trim().Equals(chave, StringComparison.OrdinalIgnoreCase))
                    return par.Substring(igual + 1).Trim();
            }
            return "";
        }

        public override void Open()
        {
            if (State == ConnectionState.Open) return;
            string[] servico = Servicos.Resolve(Valor("data source"), Path.GetDirectoryName(typeof(OracleConnection).Assembly.Location));
            string usuario = Valor("user id").ToLower();
            // Pooling is off, so each Open makes a new server connection, unlike the real client,
            // which pools by default.
            var b = new NpgsqlConnectionStringBuilder
            {
                Host = servico[0], Port = int.Parse(servico[1]), Database = servico[2],
                Username = usuario, Password = Valor("password"),
                SearchPath = "\"" + usuario + "\", public, oracle, pg_catalog",
                Enlist = false, Pooling = false
            };
            conexao = new NpgsqlConnection(b.ConnectionString);
            // Any failure to open is reported as ORA-12541, whatever the cause; the real client
            // reports the actual Oracle error.
            try { conexao.Open(); }
            catch (Exception e) { conexao = null; throw new OracleException("ORA-12541: " + e.Message, e); }
            // NLS_LANG's language names the months and days of to_char.
            string idioma = Environment.GetEnvironmentVariable("NLS_LANG") ?? "";
            if (idioma.StartsWith("BRAZILIAN PORTUGUESE", StringComparison.OrdinalIgnoreCase))
                using (var c = new NpgsqlCommand("set lc_time = 'pt_BR.UTF-8'", conexao)) c.ExecuteNonQuery();
        }

        public override void Close()
        {
            if (conexao != null) { conexao.Close(); conexao.Dispose(); conexao = null; }
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing) Close();
            base.Dispose(disposing);
        }

        public override void ChangeDatabase(string databaseName) { }
        public new OracleTransaction BeginTransaction() { return (OracleTransaction)BeginDbTransaction(IsolationLevel.ReadCommitted); }
        /// <summary>
        /// The isolationLevel argument is ignored, so the transaction takes Npgsql's default level.
        /// The real OracleConnection honours the requested level.
        /// </summary>
        protected override DbTransaction BeginDbTransaction(IsolationLevel isolationLevel)
        {
            return new OracleTransaction(this, conexao.BeginTransaction());
        }
        public new OracleCommand CreateCommand() { return new OracleCommand("", this); }
        protected override DbCommand CreateDbCommand() { return CreateCommand(); }
        public object Clone() { return new OracleConnection(texto); }
    }

    public sealed class OracleTransaction : DbTransaction
    {
        readonly OracleConnection conexao;
        internal readonly NpgsqlTransaction Interna;
        internal OracleTransaction(OracleConnection c, NpgsqlTransaction t) { conexao = c; Interna = t; }
        public new OracleConnection Connection { get { return conexao; } }
        protected override DbConnection DbConnection { get { return conexao; } }
        public override IsolationLevel IsolationLevel { get { return Interna.IsolationLevel; } }
        public override void Commit() { Interna.Commit(); }
        public override void Rollback() { Interna.Rollback(); }
    }

    public sealed class OracleParameter : DbParameter, ICloneable
    {
        string nome = "";
        object valor;
        OracleType tipo = OracleType.VarChar;

        public OracleParameter() { }
        public OracleParameter(string name, object value) { ParameterName = name; Value = value; }
        public OracleParameter(string name, OracleType oracleType) { ParameterName = name; OracleType = oracleType; }
        public OracleParameter(string name, OracleType oracleType, int size) : this(name, oracleType) { Size = size; }
        public OracleParameter(string name, OracleType oracleType, int size, string srcColumn) : this(name, oracleType, size) { SourceColumn = srcColumn; }

        public OracleType OracleType { get { return tipo; } set { tipo = value; } }
        /// <summary>
        /// DbType and OracleType are stored apart here, so setting one leaves the other unchanged.
        /// In the real OracleParameter, setting either one changes the other.
        /// </summary>
        public override DbType DbType { get; set; }
        public override ParameterDirection Direction { get; set; } = ParameterDirection.Input;
        public override bool IsNullable { get; set; }
        public override string ParameterName { get { return nome; } set { nome = (value ?? "").TrimStart(':'); } }
        public override int Size { get; set; }
        public override string SourceColumn { get; set; } = "";
        public override bool SourceColumnNullMapping { get; set; }
        public override DataRowVersion SourceVersion { get; set; } = DataRowVersion.Current;
        public override object Value { get { return valor; } set { valor = value; } }
        public override void ResetDbType() { }
        public object Clone() { return MemberwiseClone(); }

        // '' is NULL in Oracle; text goes untyped so that the server converts it like Oracle does.
        internal NpgsqlParameter ParaNpgsql()
        {
            object v = valor ?? DBNull.Value;
            if (v is string && ((string)v).Length == 0) v = DBNull.Value;
            // OracleType, Size, DbType and IsNullable are not passed on, so the Npgsql type comes
            // only from the value. Strings and nulls go untyped.
            var p = new NpgsqlParameter(nome, v);
            if (v is string || v == DBNull.Value) p.NpgsqlDbType = NpgsqlDbType.Unknown;
            return p;
        }
    }

    public sealed class OracleParameterCollection : DbParameterCollection
    {
        readonly List<OracleParameter> lista = new List<OracleParameter>();

        public new OracleParameter this[int index] { get { return lista[index]; } set { lista[index] = value; } }
        public new OracleParameter this[string name] { get { return lista[IndexOf(name)]; } set { lista[IndexOf(name)] = value; } }
        public OracleParameter AddWithValue(string parameterName, object value) { return Add(new OracleParameter(parameterName, value)); }
        public OracleParameter Add(OracleParameter p) { lista.Add(p); return p; }
        public OracleParameter Add(string name, object value) { return Add(new OracleParameter(name, value)); }
        public OracleParameter Add(string name, OracleType tipo) { return Add(new OracleParameter(name, tipo)); }
        public OracleParameter Add(string name, OracleType tipo, int size) { return Add(new OracleParameter(name, tipo, size)); }
        public OracleParameter Add(string name, OracleType tipo, int size, string srcColumn) { return Add(new OracleParameter(name, tipo, size, srcColumn)); }

        public override int Count { get { return lista.Count; } }
        public override object SyncRoot { get { return lista; } }
        public override int Add(object value) { lista.Add((OracleParameter)value); return lista.Count - 1; }
        public override void AddRange(Array values) { foreach (object v in values) Add(v); }
        public override void Clear() { lista.Clear(); }
        public override bool Contains(object value) { return lista.Contains(value as OracleParameter); }
        public override bool Contains(string value) { return IndexOf(value) >= 0; }
        public override void CopyTo(Array array, int index) { ((ICollection)lista).CopyTo(array, index); }
        public override IEnumerator GetEnumerator() { return lista.GetEnumerator(); }
        public override int IndexOf(object value) { return lista.IndexOf(value as OracleParameter); }
        public override int IndexOf(string parameterName)
        {
            string n = (parameterName ?? "").TrimStart(':');
            return lista.FindIndex(p => string.Equals(p.ParameterName, n, StringComparison.OrdinalIgnoreCase));
        }
        public override void Insert(int index, object value) { lista.Insert(index, (OracleParameter)value); }
        public override void Remove(object value) { lista.Remove((OracleParameter)value); }
        public override void RemoveAt(int index) { lista.RemoveAt(index); }
        public override void RemoveAt(string parameterName) { lista.RemoveAt(IndexOf(parameterName)); }
        protected override DbParameter GetParameter(int index) { return lista[index]; }
        protected override DbParameter GetParameter(string parameterName) { return lista[IndexOf(parameterName)]; }
        protected override void SetParameter(int index, DbParameter value) { lista[index] = (OracleParameter)value; }
        protected override void SetParameter(string parameterName, DbParameter value) { lista[IndexOf(parameterName)] = (OracleParameter)value; }
    }

    public sealed class OracleCommand : DbCommand, ICloneable
    {
        OracleConnection conexao;
        readonly OracleParameterCollection parametros = new OracleParameterCollection();

        public OracleCommand() { }
        public OracleCommand(string cmdText) { CommandText = cmdText; }
        public OracleCommand(string cmdText, OracleConnection connection) { CommandText = cmdText; conexao = connection; }
        public OracleCommand(string cmdText, OracleConnection connection, OracleTransaction tx) : this(cmdText, connection) { Transaction = tx; }

        public override string CommandText { get; set; } = "";
        public override int CommandTimeout { get; set; } = 30;
        public override CommandType CommandType { get; set; } = CommandType.Text;
        public override bool DesignTimeVisible { get; set; }
        public override UpdateRowSource UpdatedRowSource { get; set; } = UpdateRowSource.None;
        public new OracleConnection Connection { get { return conexao; } set { conexao = value; } }
        public new OracleParameterCollection Parameters { get { return parametros; } }
        public new OracleTransaction Transaction { get; set; }
        protected override DbConnection DbConnection { get { return conexao; } set { conexao = (OracleConnection)value; } }
        protected override DbParameterCollection DbParameterCollection { get { return parametros; } }
        protected override DbTransaction DbTransaction { get { return Transaction; } set { Transaction = (OracleTransaction)value; } }

        /// <summary>
        /// Cancel does nothing in this stub, while the real OracleCommand tries to stop a running
        /// command.
        /// </summary>
        public override void Cancel() { }
        public override void Prepare() { }
        protected override DbParameter CreateDbParameter() { return new OracleParameter(); }
        public new OracleParameter CreateParameter() { return new OracleParameter(); }
        public object Clone()
        {
            var c = new OracleCommand(CommandText, conexao) { CommandType = CommandType, Transaction = Transaction };
            foreach (OracleParameter p in parametros) c.Parameters.Add((OracleParameter)p.Clone());
            return c;
        }

        // A stored procedure runs as a PostgreSQL function called with named arguments; its OUT
        // parameters come back as the columns of the row it returns.
        NpgsqlCommand Prepara()
        {
            if (conexao == null || conexao.Interna == null) throw new InvalidOperationException("ORA-03114: not connected to ORACLE");
            string sql;
            if (CommandType == CommandType.StoredProcedure)
            {
                var entradas = parametros.Cast<OracleParameter>().Where(p => p.Direction == ParameterDirection.Input || p.Direction == ParameterDirection.InputOutput);
                sql = "select * from " + CommandText + "(" + string.Join(", ", entradas.Select(p => p.ParameterName + " => :" + p.ParameterName)) + ")";
            }
            else sql = OracleSql.Traduz(CommandText);
            var cmd = new NpgsqlCommand(sql, conexao.Interna, Transaction == null ? null : Transaction.Interna);
            foreach (OracleParameter p in parametros)
                if (p.Direction != ParameterDirection.Output && p.Direction != ParameterDirection.ReturnValue)
                    cmd.Parameters.Add(p.ParaNpgsql());
            return cmd;
        }

        internal static OracleException Erro(Exception e)
        {
            // The ORA- prefix carries the PostgreSQL SQLSTATE, not an Oracle error number. A
            // NpgsqlException that is not a PostgresException gets no prefix.
            return new OracleException((e is PostgresException ? "ORA-" + ((PostgresException)e).SqlState + ": " : "") + e.Message, e);
        }

        public override int ExecuteNonQuery()
        {
            try
            {
                using (NpgsqlCommand cmd = Prepara())
                {
                    if (CommandType != CommandType.StoredProcedure) return cmd.ExecuteNonQuery();
                    using (NpgsqlDataReader r = cmd.ExecuteReader())
                        if (r.Read())
                            foreach (OracleParameter p in parametros)
                                if (p.Direction != ParameterDirection.Input)
                                    for (int i = 0; i < r.FieldCount; i++)
                                        if (string.Equals(r.GetName(i), p.ParameterName, StringComparison.OrdinalIgnoreCase))
                                            p.Value = OracleDataReader.Converte(r.GetValue(i));
                    return -1;
                }
            }
            catch (NpgsqlException e) { throw Erro(e); }
        }

        public override object ExecuteScalar()
        {
            try { using (NpgsqlCommand cmd = Prepara()) return OracleDataReader.Converte(cmd.ExecuteScalar()); }
            catch (NpgsqlException e) { throw Erro(e); }
        }

        public new OracleDataReader ExecuteReader() { return ExecuteReader(CommandBehavior.Default); }
        public new OracleDataReader ExecuteReader(CommandBehavior behavior)
        {
            try { return new OracleDataReader(Prepara().ExecuteReader(behavior)); }
            catch (NpgsqlException e) { throw Erro(e); }
        }
        protected override DbDataReader ExecuteDbDataReader(CommandBehavior behavior) { return ExecuteReader(behavior); }
    }

    // Oracle hands every NUMBER back as decimal; column names are found without regard to case.
    public sealed class OracleDataReader : DbDataReader
    {
        readonly NpgsqlDataReader leitor;
        internal OracleDataReader(NpgsqlDataReader r) { leitor = r; }

        internal static object Converte(object v)
        {
            if (v is short || v is int || v is long || v is float || v is double) v = Convert.ToDecimal(v);
            // NUMBER keeps no trailing zeros: 20.00 reads as 20.
            if (v is decimal) return (decimal)v / 1.000000000000000000000000000000000m;
            return v ?? DBNull.Value;
        }
        static Type Tipo(Type t)
        {
            return t == typeof(short) || t == typeof(int) || t == typeof(long) || t == typeof(float) || t == typeof(double) ? typeof(decimal) : t;
        }

        public override int Depth { get { return 0; } }
        public override int FieldCount { get { return leitor.FieldCount; } }
        public override bool HasRows { get { return leitor.HasRows; } }
        public override bool IsClosed { get { return leitor.IsClosed; } }
        public override int RecordsAffected { get { return leitor.RecordsAffected; } }
        public override object this[int ordinal] { get { return GetValue(ordinal); } }
        public override object this[string name] { get { return GetValue(GetOrdinal(name)); } }

        public override bool Read() { return leitor.Read(); }
        public override bool NextResult() { return leitor.NextResult(); }
        public override void Close() { leitor.Close(); }
        protected override void Dispose(bool disposing) { if (disposing) leitor.Dispose(); base.Dispose(disposing); }
        public override string GetName(int ordinal) { return leitor.GetName(ordinal); }
        public override int GetOrdinal(string name) { return leitor.GetOrdinal(name); }
        public override string GetDataTypeName(int ordinal) { return leitor.GetDataTypeName(ordinal); }
        public override Type GetFieldType(int ordinal) { return Tipo(leitor.GetFieldType(ordinal)); }
        public override object GetValue(int ordinal) { return Converte(leitor.GetValue(ordinal)); }
        public override int GetValues(object[] values)
        {
            int n = Math.Min(values.Length, FieldCount);
            for (int i = 0; i < n; i++) values[i] = GetValue(i);
            return n;
        }
        public override bool IsDBNull(int ordinal) { return leitor.IsDBNull(ordinal); }
        public override string GetString(int ordinal)
        {
            object v = leitor.GetValue(ordinal);
            if (!(v is string)) throw new InvalidCastException("Specified cast is not valid.");
            return (string)v;
        }
        public override bool GetBoolean(int ordinal) { return Convert.ToBoolean(GetValue(ordinal)); }
        public override byte GetByte(int ordinal) { return Convert.ToByte(GetValue(ordinal)); }
        public override long GetBytes(int ordinal, long dataOffset, byte[] buffer, int bufferOffset, int length) { return leitor.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length); }
        public override char GetChar(int ordinal) { return GetString(ordinal)[0]; }
        public override long GetChars(int ordinal, long dataOffset, char[] buffer, int bufferOffset, int length) { return leitor.GetChars(ordinal, dataOffset, buffer, bufferOffset, length); }
        public override DateTime GetDateTime(int ordinal) { return leitor.GetDateTime(ordinal); }
        public override decimal GetDecimal(int ordinal) { return Convert.ToDecimal(leitor.GetValue(ordinal)); }
        public override double GetDouble(int ordinal) { return Convert.ToDouble(leitor.GetValue(ordinal)); }
        public override float GetFloat(int ordinal) { return Convert.ToSingle(leitor.GetValue(ordinal)); }
        public override Guid GetGuid(int ordinal) { return leitor.GetGuid(ordinal); }
        public override short GetInt16(int ordinal) { return Convert.ToInt16(leitor.GetValue(ordinal)); }
        public override int GetInt32(int ordinal) { return Convert.ToInt32(leitor.GetValue(ordinal)); }
        public override long GetInt64(int ordinal) { return Convert.ToInt64(leitor.GetValue(ordinal)); }
        public override IEnumerator GetEnumerator() { return new DbEnumerator(this); }
        public override DataTable GetSchemaTable()
        {
            DataTable t = leitor.GetSchemaTable();
            if (t != null)
                foreach (DataRow r in t.Rows)
                    if (r["DataType"] is Type) r["DataType"] = Tipo((Type)r["DataType"]);
            return t;
        }
    }

    public sealed class OracleDataAdapter : DbDataAdapter, IDbDataAdapter
    {
        public OracleDataAdapter() { }
        public OracleDataAdapter(OracleCommand selectCommand) { SelectCommand = selectCommand; }
        public OracleDataAdapter(string selectCommandText, OracleConnection selectConnection) { SelectCommand = new OracleCommand(selectCommandText, selectConnection); }
        public OracleDataAdapter(string selectCommandText, string selectConnectionString) : this(selectCommandText, new OracleConnection(selectConnectionString)) { }

        public new OracleCommand SelectCommand { get { return (OracleCommand)base.SelectCommand; } set { base.SelectCommand = value; } }
        public new OracleCommand InsertCommand { get { return (OracleCommand)base.InsertCommand; } set { base.InsertCommand = value; } }
        public new OracleCommand UpdateCommand { get { return (OracleCommand)base.UpdateCommand; } set { base.UpdateCommand = value; } }
        public new OracleCommand DeleteCommand { get { return (OracleCommand)base.DeleteCommand; } set { base.DeleteCommand = value; } }
        public event EventHandler<RowUpdatingEventArgs> RowUpdating;
        protected override void OnRowUpdating(RowUpdatingEventArgs value) { if (RowUpdating != null) RowUpdating(this, value); }
    }

    public sealed class OracleCommandBuilder : DbCommandBuilder
    {
        public OracleCommandBuilder() { QuotePrefix = ""; QuoteSuffix = ""; }
        public OracleCommandBuilder(OracleDataAdapter adapter) : this() { DataAdapter = adapter; }

        public new OracleDataAdapter DataAdapter { get { return (OracleDataAdapter)base.DataAdapter; } set { base.DataAdapter = value; } }
        public new OracleCommand GetInsertCommand() { return (OracleCommand)base.GetInsertCommand(); }
        public new OracleCommand GetUpdateCommand() { return (OracleCommand)base.GetUpdateCommand(); }
        public new OracleCommand GetDeleteCommand() { return (OracleCommand)base.GetDeleteCommand(); }

        /// <summary>
        /// Generated parameters keep their VarChar default type. The real builder sets each
        /// parameter's type from the column schema.
        /// </summary>
        protected override void ApplyParameterInfo(DbParameter parameter, DataRow row, StatementType statementType, bool whereClause) { }
        protected override string GetParameterName(int parameterOrdinal) { return "p" + parameterOrdinal; }
        protected override string GetParameterName(string parameterName) { return parameterName; }
        protected override string GetParameterPlaceholder(int parameterOrdinal) { return ":p" + parameterOrdinal; }
        protected override void SetRowUpdatingHandler(DbDataAdapter adapter)
        {
            if (adapter == base.DataAdapter) ((OracleDataAdapter)adapter).RowUpdating -= Atualizando;
            else ((OracleDataAdapter)adapter).RowUpdating += Atualizando;
        }
        void Atualizando(object sender, RowUpdatingEventArgs e) { RowUpdatingHandler(e); }
    }
}
