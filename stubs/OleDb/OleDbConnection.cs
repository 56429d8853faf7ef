// Stand-in for OLE DB / Access (System.Data.OleDb): the connection opens the file named by the
// connection string's Data Source as a SQLite database, through Mono.Data.Sqlite.
using System;
using System.Data;
using System.Data.Common;
using System.IO;
using Mono.Data.Sqlite;

namespace OleDb
{
    public class OleDbConnection : DbConnection
    {
        private string _connectionString = string.Empty;

        public OleDbConnection()
        {
        }

        public OleDbConnection(string connectionString)
        {
            ConnectionString = connectionString;
        }

        internal SqliteConnection Inner { get; private set; }

        public override string ConnectionString
        {
            get { return _connectionString; }
            set { _connectionString = value ?? string.Empty; }
        }

        /// <summary>The provider named by the connection string, for the program to read; SQLite serves every one.</summary>
        public string Provider
        {
            get
            {
                var builder = new DbConnectionStringBuilder { ConnectionString = _connectionString };
                object provider;
                return builder.TryGetValue("Provider", out provider) ? provider.ToString() : string.Empty;
            }
        }

        /// <summary>The file named by Data Source; the Jet/ACE options have no meaning here.</summary>
        public override string DataSource
        {
            get
            {
                var builder = new DbConnectionStringBuilder { ConnectionString = _connectionString };
                object path;
                if (!builder.TryGetValue("Data Source", out path))
                    return string.Empty;
                // MONO_IOMAP does not reach the native SQLite library, so a backslash path is mapped here.
                return Path.DirectorySeparatorChar == '/' ? path.ToString().Replace('\\', '/') : path.ToString();
            }
        }

        public override string Database
        {
            get { return DataSource; }
        }

        /// <summary>
        /// The stub reports the SQLite library's version and answers even while the connection is
        /// closed, whereas the public OleDbConnection reports the provider's version and throws
        /// InvalidOperationException when closed.
        /// </summary>
        public override string ServerVersion
        {
            get { return SqliteConnection.SQLiteVersion; }
        }

        public override ConnectionState State
        {
            get { return Inner == null ? ConnectionState.Closed : Inner.State; }
        }

        /// <summary>
        /// Opens an existing file only; a missing file or one that is not a database fails as Access would.
        /// Write-ahead logging lets the program write while readers it left open still hold the file.
        /// </summary>
        public override void Open()
        {
            if (State == ConnectionState.Open)
                throw new InvalidOperationException("The connection is already open.");
            if (DataSource.Length == 0)
                throw new InvalidOperationException("The ConnectionString property has not been initialized.");
            if (Inner != null)
                Inner.Dispose();
            Inner = new SqliteConnection("Data Source=" + DataSource + ";FailIfMissing=True;Journal Mode=WAL");
            Run(() => Inner.Open());
        }

        public override void Close()
        {
            if (Inner != null)
                Inner.Close();
        }

        public override void ChangeDatabase(string databaseName)
        {
            throw new NotSupportedException();
        }

        public new OleDbTransaction BeginTransaction()
        {
            return BeginTransaction(IsolationLevel.ReadCommitted);
        }

        /// <summary>SQLite transactions are serializable; the level asked for is kept for the IsolationLevel property.</summary>
        public new OleDbTransaction BeginTransaction(IsolationLevel isolationLevel)
        {
            if (State != ConnectionState.Open)
                throw new InvalidOperationException("BeginTransaction requires an open and available Connection.");
            return new global::OleDbTransaction(this, Run(() => Inner.BeginTransaction()), isolationLevel);
        }

        protected override DbTransaction BeginDbTransaction(IsolationLevel isolationLevel)
        {
            return BeginTransaction(isolationLevel);
        }

        protected override DbCommand CreateDbCommand()
        {
            return new global::OleDbCommand(string.Empty, this);
        }

        /// <summary>
        /// Only the Tables collection is served here. The public class also answers
        /// MetaDataCollections, Columns, Indexes and its other schema collections.
        /// </summary>
        public override DataTable GetSchema(string collectionName, string[] restrictionValues)
        {
            if (!string.Equals(collectionName, "Tables", StringComparison.OrdinalIgnoreCase))
                throw new NotSupportedException(collectionName);
            return GetOleDbSchemaTable(OleDbSchemaGuid.Tables, restrictionValues);
        }

        /// <summary>The table list (TABLE_CATALOG, TABLE_SCHEMA, TABLE_NAME, TABLE_TYPE), filtered by the restrictions given.</summary>
        public DataTable GetOleDbSchemaTable(Guid schema, object[] restrictions)
        {
            if (schema != OleDbSchemaGuid.Tables)
                throw new NotSupportedException(schema.ToString());
            if (State != ConnectionState.Open)
                throw new InvalidOperationException("GetOleDbSchemaTable requires an open and available Connection.");
            // The public Tables rowset also carries TABLE_GUID, DESCRIPTION, TABLE_PROPID,
            // DATE_CREATED and DATE_MODIFIED, and for Access it lists system tables as well. This
            // one has the four columns only, with TABLE_TYPE either TABLE or VIEW, and it leaves
            // out SQLite's own sqlite_ tables.
            var table = new DataTable("Tables");
            foreach (var name in new[] { "TABLE_CATALOG", "TABLE_SCHEMA", "TABLE_NAME", "TABLE_TYPE" })
                table.Columns.Add(name, typeof(string));
            const string sql = "SELECT name, upper(type) FROM sqlite_master WHERE type IN ('table', 'view') AND name NOT LIKE 'sqlite\\_%' ESCAPE '\\' ORDER BY name";
            Run(() =>
            {
                using (var command = new SqliteCommand(sql, Inner))
                using (var reader = command.ExecuteReader())
                {
                    while (reader.Read())
                    {
                        object[] row = { DBNull.Value, DBNull.Value, reader.GetString(0), reader.GetString(1) };
                        bool keep = true;
                        for (int i = 0; restrictions != null && i < restrictions.Length && i < row.Length; i++)
                            keep &= restrictions[i] == null || Equals(restrictions[i], row[i]);
                        if (keep)
                            table.Rows.Add(row);
                    }
                }
                return 0;
            });
            return table;
        }

        /// <summary>Runs a SQLite call, turning its errors into OleDbException as the program expects.</summary>
        internal static T Run<T>(Func<T> action)
        {
            try
            {
                return action();
            }
            catch (SqliteException ex)
            {
                throw new global::OleDbException(ex.Message, ex);
            }
        }

        internal static void Run(Action action)
        {
            Run(() =>
            {
                action();
                return 0;
            });
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && Inner != null)
                Inner.Dispose();
            base.Dispose(disposing);
        }
    }

    public class OleDbTransaction : DbTransaction
    {
        private readonly OleDbConnection _connection;
        private readonly IsolationLevel _isolationLevel;

        internal OleDbTransaction(OleDbConnection connection, SqliteTransaction inner, IsolationLevel isolationLevel)
        {
            _connection = connection;
            Inner = inner;
            _isolationLevel = isolationLevel;
        }

        internal SqliteTransaction Inner { get; private set; }

        public new OleDbConnection Connection
        {
            get { return _connection; }
        }

        protected override DbConnection DbConnection
        {
            get { return _connection; }
        }

        public override IsolationLevel IsolationLevel
        {
            get { return _isolationLevel; }
        }

        public override void Commit()
        {
            OleDbConnection.Run(() => Inner.Commit());
        }

        public override void Rollback()
        {
            OleDbConnection.Run(() => Inner.Rollback());
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
                Inner.Dispose();
            base.Dispose(disposing);
        }
    }

    /// <summary>
    /// Unlike the public OleDbException, this one holds only the message and the SQLite exception,
    /// with no Errors collection of provider errors.
    /// </summary>
    public class OleDbException : DbException
    {
        internal OleDbException(string message, Exception inner)
            : base(message, inner)
        {
        }
    }

    /// <summary>
    /// Only the Tables field exists here. The public class has a field for each OLE DB schema
    /// rowset.
    /// </summary>
    public static class OleDbSchemaGuid
    {
        public static readonly Guid Tables = new Guid("c8b52229-5cf3-11ce-ade5-00aa0044773d");
    }
}
