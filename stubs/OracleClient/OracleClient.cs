// Stand-in for System.Data.OracleClient (Oracle's ADO.NET provider): the data lives in a SQLite file, through Mono.Data.Sqlite.
using System.Data.Common;
using System.IO;
using Mono.Data.Sqlite;

namespace System.Data.OracleClient
{
    // "Data Source" names the SQLite file, relative to the application's folder.
    public sealed class OracleConnection : DbConnection
    {
        static OracleConnection() { SqliteFunction.RegisterFunction(typeof(DecodeFunction)); }

        readonly SqliteConnection inner = new SqliteConnection();
        string connectionString = "";

        public override string ConnectionString { get => connectionString; set => connectionString = value ?? ""; }
        public override string Database => "";
        public override string DataSource => new DbConnectionStringBuilder { ConnectionString = connectionString }.TryGetValue("Data Source", out var v) ? (string)v : "";
        public override string ServerVersion => inner.ServerVersion;
        public override ConnectionState State => inner.State;
        internal SqliteConnection Sqlite => inner;

        public override void Open()
        {
            // Only Data Source is read from the connection string. User Id, Password and any other
            // keys are ignored. A file that does not exist makes Open throw instead of being
            // created. The real provider reads those keys to connect to an Oracle server.
            var b = new SqliteConnectionStringBuilder { DataSource = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, DataSource), FailIfMissing = true };
            inner.ConnectionString = b.ConnectionString;
            inner.Open();
        }

        public override void Close() => inner.Close();
        public override void ChangeDatabase(string databaseName) => throw new NotSupportedException();
        protected override DbTransaction BeginDbTransaction(IsolationLevel isolationLevel) => inner.BeginTransaction(isolationLevel);
        protected override DbCommand CreateDbCommand() => new OracleCommand(null, this);

        protected override void Dispose(bool disposing)
        {
            if (disposing) inner.Dispose();
            base.Dispose(disposing);
        }
    }

    public sealed class OracleCommand : DbCommand
    {
        readonly SqliteCommand inner = new SqliteCommand();
        OracleConnection connection;

        public OracleCommand(string commandText, OracleConnection connection) { CommandText = commandText; this.connection = connection; }

        public override string CommandText { get => inner.CommandText; set => inner.CommandText = value; }
        public override int CommandTimeout { get => inner.CommandTimeout; set => inner.CommandTimeout = value; }
        public override CommandType CommandType { get => inner.CommandType; set => inner.CommandType = value; }
        public override bool DesignTimeVisible { get; set; }
        public override UpdateRowSource UpdatedRowSource { get => inner.UpdatedRowSource; set => inner.UpdatedRowSource = value; }
        protected override DbConnection DbConnection { get => connection; set => connection = (OracleConnection)value; }
        protected override DbParameterCollection DbParameterCollection => inner.Parameters;
        protected override DbTransaction DbTransaction { get => inner.Transaction; set => inner.Transaction = (SqliteTransaction)value; }

        SqliteCommand Bound()
        {
            inner.Connection = connection.Sqlite;
            return inner;
        }

        public override void Cancel() => inner.Cancel();
        public override void Prepare() => Bound().Prepare();
        protected override DbParameter CreateDbParameter() => inner.CreateParameter();
        public override int ExecuteNonQuery() => Bound().ExecuteNonQuery();
        public override object ExecuteScalar() => Bound().ExecuteScalar();
        protected override DbDataReader ExecuteDbDataReader(CommandBehavior behavior) => Bound().ExecuteReader(behavior);
    }

    // Only named as the return type of UserInfo.GetWidgetPrivilegeReader, which nothing calls.
    public class OracleDataReader { }

    // Oracle's DECODE(expr, search1, result1, ..., [default]): the result of the first search equal to expr (NULL matches NULL).
    [SqliteFunction(Name = "decode", Arguments = -1, FuncType = FunctionType.Scalar)]
    sealed class DecodeFunction : SqliteFunction
    {
        public override object Invoke(object[] args)
        {
            int i = 1;
            for (; i + 1 < args.Length; i += 2)
                if (Equals(args[0], args[i])) return args[i + 1];
            return i < args.Length ? args[i] : null;
        }
    }
}
