// Stand-in for OLE DB / Access (System.Data.OleDb): the command translates its Access SQL (AccessSql)
// and runs it on the connection's SQLite database, binding its parameters by position.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.Data.Common;
using System.Globalization;
using Mono.Data.Sqlite;

namespace OleDb
{
    public class OleDbCommand : DbCommand
    {
        private readonly OleDbParameterCollection _parameters = new OleDbParameterCollection();

        public OleDbCommand()
        {
            CommandText = string.Empty;
            CommandTimeout = 30;
            CommandType = CommandType.Text;
        }

        public OleDbCommand(string commandText)
            : this()
        {
            CommandText = commandText;
        }

        public OleDbCommand(string commandText, OleDbConnection connection)
            : this(commandText)
        {
            Connection = connection;
        }

        public OleDbCommand(string commandText, OleDbConnection connection, OleDbTransaction transaction)
            : this(commandText, connection)
        {
            Transaction = transaction;
        }

        public override string CommandText { get; set; }

        public override int CommandTimeout { get; set; }

        /// <summary>Text, or TableDirect: the whole table named by CommandText.</summary>
        public override CommandType CommandType { get; set; }

        public override bool DesignTimeVisible { get; set; }

        public override UpdateRowSource UpdatedRowSource { get; set; }

        public new OleDbConnection Connection { get; set; }

        public new OleDbTransaction Transaction { get; set; }

        public new OleDbParameterCollection Parameters
        {
            get { return _parameters; }
        }

        protected override DbConnection DbConnection
        {
            get { return Connection; }
            set { Connection = (OleDbConnection)value; }
        }

        protected override DbParameterCollection DbParameterCollection
        {
            get { return _parameters; }
        }

        protected override DbTransaction DbTransaction
        {
            get { return Transaction; }
            set { Transaction = (OleDbTransaction)value; }
        }

        /// <summary>
        /// Does nothing in this stub; System.Data.OleDb asks the provider to stop the running
        /// command.
        /// </summary>
        public override void Cancel()
        {
        }

        /// <summary>
        /// Does nothing here; in System.Data.OleDb, Prepare has the provider compile the command
        /// before it runs.
        /// </summary>
        public override void Prepare()
        {
        }

        protected override DbParameter CreateDbParameter()
        {
            return new OleDbParameter();
        }

        public override int ExecuteNonQuery()
        {
            using (var command = CreateSqliteCommand())
                return OleDbConnection.Run(() => command.ExecuteNonQuery());
        }

        /// <summary>The first column of the first row, or Nothing when there is no row.</summary>
        public override object ExecuteScalar()
        {
            using (var reader = ExecuteReader())
                return reader.Read() ? reader.GetValue(0) : null;
        }

        public new OleDbDataReader ExecuteReader()
        {
            return ExecuteReader(CommandBehavior.Default);
        }

        public new OleDbDataReader ExecuteReader(CommandBehavior behavior)
        {
            var command = CreateSqliteCommand();
            return new global::OleDbDataReader(OleDbConnection.Run(() => command.ExecuteReader(behavior)), behavior);
        }

        protected override DbDataReader ExecuteDbDataReader(CommandBehavior behavior)
        {
            return ExecuteReader(behavior);
        }

        private SqliteCommand CreateSqliteCommand()
        {
            if (Connection == null || Connection.State != ConnectionState.Open)
                throw new InvalidOperationException("The command requires an open and available Connection.");
            string sql = CommandType == CommandType.TableDirect ? "SELECT * FROM [" + CommandText + "]" : CommandText;
            var bindings = new List<AccessSql.Binding>();
            var command = new SqliteCommand(AccessSql.Translate(sql, bindings), Connection.Inner);
            command.CommandTimeout = CommandTimeout;
            // A transaction already committed or rolled back no longer applies.
            if (Transaction != null && Transaction.Inner.Connection != null)
                command.Transaction = Transaction.Inner;
            foreach (var binding in bindings)
            {
                if (binding.Parameter >= _parameters.Count)
                    throw new global::OleDbException("No value given for one or more required parameters.", null);
                object value = binding.Parameter < 0 ? binding.Value : _parameters[binding.Parameter].BoundValue;
                command.Parameters.Add(new SqliteParameter { Value = value });
            }
            return command;
        }
    }

    public class OleDbParameter : DbParameter
    {
        private OleDbType _oleDbType = OleDbType.VarWChar;
        private bool _typeSet;

        public OleDbParameter()
        {
            ParameterName = string.Empty;
            SourceColumn = string.Empty;
            SourceVersion = DataRowVersion.Current;
        }

        public OleDbParameter(string name, object value)
            : this()
        {
            ParameterName = name;
            Value = value;
        }

        public override string ParameterName { get; set; }

        public override object Value { get; set; }

        public override int Size { get; set; }

        /// <summary>
        /// Stored only: every parameter is bound as an input value, so Output, InputOutput and
        /// ReturnValue parameters get nothing back, unlike System.Data.OleDb.
        /// </summary>
        public override ParameterDirection Direction { get; set; }

        public override bool IsNullable { get; set; }

        public override string SourceColumn { get; set; }

        public override bool SourceColumnNullMapping { get; set; }

        public OleDbType OleDbType
        {
            get { return _oleDbType; }
            set
            {
                _oleDbType = value;
                _typeSet = true;
            }
        }

        /// <summary>
        /// Always reads Object and ignores what is set, whereas System.Data.OleDb maps a DbType to
        /// the matching OleDbType. Only OleDbType drives the conversion in BoundValue here.
        /// </summary>
        public override DbType DbType
        {
            get { return DbType.Object; }
            set { }
        }

        public override void ResetDbType()
        {
            _typeSet = false;
        }

        /// <summary>The value converted to the parameter's OleDbType, as the provider converts it before it is stored.</summary>
        internal object BoundValue
        {
            get
            {
                object v = Value;
                if (v == null || v is DBNull)
                    return DBNull.Value;
                if (!_typeSet)
                    return v;
                switch (_oleDbType)
                {
                    case OleDbType.SmallInt: return Convert.ToInt16(v, CultureInfo.CurrentCulture);
                    case OleDbType.Integer: return Convert.ToInt32(v, CultureInfo.CurrentCulture);
                    case OleDbType.BigInt: return Convert.ToInt64(v, CultureInfo.CurrentCulture);
                    case OleDbType.Single: return Convert.ToSingle(v, CultureInfo.CurrentCulture);
                    case OleDbType.Double: return Convert.ToDouble(v, CultureInfo.CurrentCulture);
                    case OleDbType.Currency:
                    case OleDbType.Decimal:
                    case OleDbType.Numeric: return Convert.ToDecimal(v, CultureInfo.CurrentCulture);
                    case OleDbType.Date: return Convert.ToDateTime(v, CultureInfo.CurrentCulture);
                    case OleDbType.Boolean: return Convert.ToBoolean(v, CultureInfo.CurrentCulture);
                    case OleDbType.VarChar:
                    case OleDbType.LongVarChar:
                    case OleDbType.VarWChar:
                    case OleDbType.LongVarWChar: return Convert.ToString(v, CultureInfo.CurrentCulture);
                    default: return v;
                }
            }
        }
    }

    /// <summary>The command's parameters; they are bound by position, their names only find them again.</summary>
    public class OleDbParameterCollection : DbParameterCollection
    {
        private readonly List<OleDbParameter> _items = new List<OleDbParameter>();

        public override int Count
        {
            get { return _items.Count; }
        }

        public override object SyncRoot
        {
            get { return ((ICollection)_items).SyncRoot; }
        }

        public new OleDbParameter this[int index]
        {
            get { return _items[index]; }
            set { _items[index] = value; }
        }

        public new OleDbParameter this[string name]
        {
            get { return _items[IndexOfExisting(name)]; }
            set { _items[IndexOfExisting(name)] = value; }
        }

        public OleDbParameter Add(OleDbParameter parameter)
        {
            _items.Add(parameter);
            return parameter;
        }

        public OleDbParameter Add(string name, OleDbType type)
        {
            return Add(new OleDbParameter { ParameterName = name, OleDbType = type });
        }

        public OleDbParameter Add(string name, OleDbType type, int size)
        {
            return Add(new OleDbParameter { ParameterName = name, OleDbType = type, Size = size });
        }

        public OleDbParameter Add(string name, global::OleDbType type)
        {
            return Add(name, (OleDbType)type);
        }

        public OleDbParameter Add(string name, global::OleDbType type, int size)
        {
            return Add(name, (OleDbType)type, size);
        }

        public OleDbParameter Add(string name, global::OleDbType type, int size, string sourceColumn)
        {
            return Add(new OleDbParameter { ParameterName = name, OleDbType = (OleDbType)type, Size = size, SourceColumn = sourceColumn });
        }

        public OleDbParameter AddWithValue(string name, object value)
        {
            return Add(new OleDbParameter(name, value));
        }

        public override int Add(object value)
        {
            Add((OleDbParameter)value);
            return _items.Count - 1;
        }

        public override void AddRange(Array values)
        {
            foreach (object value in values)
                Add(value);
        }

        public override void Clear()
        {
            _items.Clear();
        }

        public override bool Contains(object value)
        {
            return _items.Contains((OleDbParameter)value);
        }

        public override bool Contains(string value)
        {
            return IndexOf(value) >= 0;
        }

        public override void CopyTo(Array array, int index)
        {
            ((ICollection)_items).CopyTo(array, index);
        }

        public override IEnumerator GetEnumerator()
        {
            return _items.GetEnumerator();
        }

        public override int IndexOf(object value)
        {
            return _items.IndexOf((OleDbParameter)value);
        }

        public override int IndexOf(string parameterName)
        {
            return _items.FindIndex(p => string.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase));
        }

        public override void Insert(int index, object value)
        {
            _items.Insert(index, (OleDbParameter)value);
        }

        public override void Remove(object value)
        {
            _items.Remove((OleDbParameter)value);
        }

        public override void RemoveAt(int index)
        {
            _items.RemoveAt(index);
        }

        public override void RemoveAt(string parameterName)
        {
            _items.RemoveAt(IndexOfExisting(parameterName));
        }

        protected override DbParameter GetParameter(int index)
        {
            return _items[index];
        }

        protected override DbParameter GetParameter(string parameterName)
        {
            return this[parameterName];
        }

        protected override void SetParameter(int index, DbParameter value)
        {
            _items[index] = (OleDbParameter)value;
        }

        protected override void SetParameter(string parameterName, DbParameter value)
        {
            this[parameterName] = (OleDbParameter)value;
        }

        private int IndexOfExisting(string parameterName)
        {
            int index = IndexOf(parameterName);
            if (index < 0)
                throw new IndexOutOfRangeException("An OleDbParameter with ParameterName '" + parameterName + "' is not contained by this OleDbParameterCollection.");
            return index;
        }
    }

    /// <summary>The OLE DB type codes the program names, and those the schema table reports.</summary>
    public enum OleDbType
    {
        SmallInt = 2,
        Integer = 3,
        Single = 4,
        Double = 5,
        Currency = 6,
        Date = 7,
        Boolean = 11,
        Variant = 12,
        Decimal = 14,
        UnsignedTinyInt = 17,
        BigInt = 20,
        Guid = 72,
        Numeric = 131,
        VarChar = 200,
        LongVarChar = 201,
        VarWChar = 202,
        LongVarWChar = 203,
        LongVarBinary = 205,
    }
}
