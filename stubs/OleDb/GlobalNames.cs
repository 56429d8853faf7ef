// Stand-in for OLE DB / Access (System.Data.OleDb): the same classes under their bare names, in the
// global namespace, so that the program's unqualified names bind here ahead of Imports System.Data.OleDb.
// Each derives from its namespace OleDb class, and the stand-in itself creates these, so a value
// typed by either name is one object. A command's Connection and an adapter's SelectCommand are read
// back in the bare types, as the libraries that hold them under those names expect.

public class OleDbConnection : OleDb.OleDbConnection
{
    public OleDbConnection()
    {
    }

    public OleDbConnection(string connectionString)
        : base(connectionString)
    {
    }
}

public class OleDbCommand : OleDb.OleDbCommand
{
    public OleDbCommand()
    {
    }

    public OleDbCommand(string commandText)
        : base(commandText)
    {
    }

    public OleDbCommand(string commandText, OleDb.OleDbConnection connection)
        : base(commandText, connection)
    {
    }

    public OleDbCommand(string commandText, OleDb.OleDbConnection connection, OleDb.OleDbTransaction transaction)
        : base(commandText, connection, transaction)
    {
    }

    public new OleDbConnection Connection
    {
        get { return (OleDbConnection)base.Connection; }
        set { base.Connection = value; }
    }
}

public class OleDbDataReader : OleDb.OleDbDataReader
{
    internal OleDbDataReader(Mono.Data.Sqlite.SqliteDataReader inner, System.Data.CommandBehavior behavior)
        : base(inner, behavior)
    {
    }
}

public class OleDbDataAdapter : OleDb.OleDbDataAdapter
{
    public OleDbDataAdapter()
    {
    }

    public OleDbDataAdapter(OleDb.OleDbCommand selectCommand)
        : base(selectCommand)
    {
    }

    public OleDbDataAdapter(string selectCommandText, OleDb.OleDbConnection selectConnection)
        : base(selectCommandText, selectConnection)
    {
    }

    public OleDbDataAdapter(string selectCommandText, string selectConnectionString)
        : base(selectCommandText, selectConnectionString)
    {
    }

    public new OleDbCommand SelectCommand
    {
        get { return (OleDbCommand)base.SelectCommand; }
        set { base.SelectCommand = value; }
    }
}

public class OleDbTransaction : OleDb.OleDbTransaction
{
    internal OleDbTransaction(OleDb.OleDbConnection connection, Mono.Data.Sqlite.SqliteTransaction inner, System.Data.IsolationLevel isolationLevel)
        : base(connection, inner, isolationLevel)
    {
    }
}

public class OleDbException : OleDb.OleDbException
{
    internal OleDbException(string message, System.Exception inner)
        : base(message, inner)
    {
    }
}

public enum OleDbType
{
    Integer = OleDb.OleDbType.Integer,
    Single = OleDb.OleDbType.Single,
    Date = OleDb.OleDbType.Date,
    Boolean = OleDb.OleDbType.Boolean,
    Decimal = OleDb.OleDbType.Decimal,
    VarChar = OleDb.OleDbType.VarChar,
}

public static class OleDbSchemaGuid
{
    public static readonly System.Guid Tables = OleDb.OleDbSchemaGuid.Tables;
}
