// Stand-in for OLE DB / Access (System.Data.OleDb): reads SQLite rows as Access gives them (whole
// numbers as Integer) and describes them in the OLE DB schema table layout.
using System;
using System.Collections;
using System.Data;
using System.Data.Common;
using Mono.Data.Sqlite;

namespace OleDb
{
    public class OleDbDataReader : DbDataReader
    {
        private readonly SqliteDataReader _inner;
        private readonly CommandBehavior _behavior;

        internal OleDbDataReader(SqliteDataReader inner, CommandBehavior behavior)
        {
            _inner = inner;
            _behavior = behavior;
        }

        public override int Depth
        {
            get { return 0; }
        }

        public override int FieldCount
        {
            get { return _inner.FieldCount; }
        }

        public override bool HasRows
        {
            get { return _inner.HasRows; }
        }

        public override bool IsClosed
        {
            get { return _inner.IsClosed; }
        }

        public override int RecordsAffected
        {
            get { return _inner.RecordsAffected; }
        }

        public override object this[int ordinal]
        {
            get { return GetValue(ordinal); }
        }

        public override object this[string name]
        {
            get { return GetValue(GetOrdinal(name)); }
        }

        public override bool Read()
        {
            return OleDbConnection.Run(() => _inner.Read());
        }

        public override bool NextResult()
        {
            return OleDbConnection.Run(() => _inner.NextResult());
        }

        public override void Close()
        {
            _inner.Close();
        }

        public override string GetName(int ordinal)
        {
            return _inner.GetName(ordinal);
        }

        public override int GetOrdinal(string name)
        {
            return _inner.GetOrdinal(name);
        }

        /// <summary>Access has no 64-bit whole numbers: SQLite's integers come back as Integer (Int32).</summary>
        public override Type GetFieldType(int ordinal)
        {
            Type type = _inner.GetFieldType(ordinal);
            return type == typeof(long) ? typeof(int) : type;
        }

        public override string GetDataTypeName(int ordinal)
        {
            return _inner.GetDataTypeName(ordinal);
        }

        public override object GetValue(int ordinal)
        {
            object value = _inner.GetValue(ordinal);
            if (value is long && (long)value >= int.MinValue && (long)value <= int.MaxValue)
                return (int)(long)value;
            return value;
        }

        public override int GetValues(object[] values)
        {
            int count = Math.Min(values.Length, FieldCount);
            for (int i = 0; i < count; i++)
                values[i] = GetValue(i);
            return count;
        }

        public override bool IsDBNull(int ordinal)
        {
            return _inner.IsDBNull(ordinal);
        }

        /// <summary>
        /// These typed getters convert with Convert, so GetInt32 on a text column holding "12"
        /// gives 12, and GetString on a null gives an empty string. The public OleDbDataReader does
        /// not convert between types: it throws InvalidCastException when the column's type is not
        /// the one asked for, or when the value is null.
        /// </summary>
        public override bool GetBoolean(int ordinal)
        {
            return Convert.ToBoolean(GetValue(ordinal));
        }

        public override byte GetByte(int ordinal)
        {
            return Convert.ToByte(GetValue(ordinal));
        }

        public override long GetBytes(int ordinal, long dataOffset, byte[] buffer, int bufferOffset, int length)
        {
            return _inner.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length);
        }

        public override char GetChar(int ordinal)
        {
            return Convert.ToChar(GetValue(ordinal));
        }

        public override long GetChars(int ordinal, long dataOffset, char[] buffer, int bufferOffset, int length)
        {
            return _inner.GetChars(ordinal, dataOffset, buffer, bufferOffset, length);
        }

        public override DateTime GetDateTime(int ordinal)
        {
            return Convert.ToDateTime(GetValue(ordinal));
        }

        public override decimal GetDecimal(int ordinal)
        {
            return Convert.ToDecimal(GetValue(ordinal));
        }

        public override double GetDouble(int ordinal)
        {
            return Convert.ToDouble(GetValue(ordinal));
        }

        public override float GetFloat(int ordinal)
        {
            return Convert.ToSingle(GetValue(ordinal));
        }

        public override Guid GetGuid(int ordinal)
        {
            return _inner.GetGuid(ordinal);
        }

        public override short GetInt16(int ordinal)
        {
            return Convert.ToInt16(GetValue(ordinal));
        }

        public override int GetInt32(int ordinal)
        {
            return Convert.ToInt32(GetValue(ordinal));
        }

        public override long GetInt64(int ordinal)
        {
            return Convert.ToInt64(GetValue(ordinal));
        }

        public override string GetString(int ordinal)
        {
            return Convert.ToString(GetValue(ordinal));
        }

        public override IEnumerator GetEnumerator()
        {
            return new DbEnumerator(this, (_behavior & CommandBehavior.CloseConnection) != 0);
        }

        /// <summary>
        /// One row per column in the OLE DB layout: ColumnName, ColumnOrdinal, ColumnSize, NumericPrecision,
        /// NumericScale, DataType, ProviderType, IsLong, AllowDBNull, IsReadOnly, IsRowVersion, IsUnique, IsKey,
        /// IsAutoIncrement, BaseSchemaName, BaseCatalogName, BaseTableName, BaseColumnName, then DataTypeName
        /// (the OleDbType name). Keys and unique columns are reported only with CommandBehavior.KeyInfo.
        /// </summary>
        public override DataTable GetSchemaTable()
        {
            DataTable source = OleDbConnection.Run(() => _inner.GetSchemaTable());
            var table = new DataTable("SchemaTable");
            table.Columns.Add("ColumnName", typeof(string));
            table.Columns.Add("ColumnOrdinal", typeof(int));
            table.Columns.Add("ColumnSize", typeof(int));
            table.Columns.Add("NumericPrecision", typeof(short));
            table.Columns.Add("NumericScale", typeof(short));
            table.Columns.Add("DataType", typeof(Type));
            table.Columns.Add("ProviderType", typeof(int));
            foreach (var name in new[] { "IsLong", "AllowDBNull", "IsReadOnly", "IsRowVersion", "IsUnique", "IsKey", "IsAutoIncrement" })
                table.Columns.Add(name, typeof(bool));
            foreach (var name in new[] { "BaseSchemaName", "BaseCatalogName", "BaseTableName", "BaseColumnName", "DataTypeName" })
                table.Columns.Add(name, typeof(string));
            bool keyInfo = (_behavior & CommandBehavior.KeyInfo) != 0;
            foreach (DataRow column in source.Rows)
            {
                int ordinal = (int)column["ColumnOrdinal"];
                Type type = GetFieldType(ordinal);
                object size = type == typeof(int) ? 4 : column["ColumnSize"];
                bool isLong = type == typeof(string) && Equals(size, int.MaxValue);
                OleDbType oleDbType = TypeOf(type, isLong, Convert.ToString(column["DataTypeName"]));
                table.Rows.Add(
                    column["ColumnName"], ordinal, size,
                    column["NumericPrecision"] is DBNull ? (object)DBNull.Value : Convert.ToInt16(column["NumericPrecision"]),
                    column["NumericScale"] is DBNull ? (object)DBNull.Value : Convert.ToInt16(column["NumericScale"]),
                    type, (int)oleDbType, isLong, column["AllowDBNull"], column["IsReadOnly"], false,
                    keyInfo && Equals(column["IsUnique"], true), keyInfo && Equals(column["IsKey"], true), column["IsAutoIncrement"],
                    DBNull.Value, DBNull.Value, column["BaseTableName"], column["BaseColumnName"], oleDbType.ToString());
            }
            return table;
        }

        private static OleDbType TypeOf(Type type, bool isLong, string declaredType)
        {
            if (type == typeof(int)) return OleDbType.Integer;
            if (type == typeof(short)) return OleDbType.SmallInt;
            if (type == typeof(byte)) return OleDbType.UnsignedTinyInt;
            if (type == typeof(long)) return OleDbType.BigInt;
            if (type == typeof(float)) return OleDbType.Single;
            if (type == typeof(double)) return OleDbType.Double;
            if (type == typeof(decimal))
                return declaredType.StartsWith("CURRENCY", StringComparison.OrdinalIgnoreCase) || declaredType.StartsWith("MONEY", StringComparison.OrdinalIgnoreCase) ? OleDbType.Currency : OleDbType.Numeric;
            if (type == typeof(DateTime)) return OleDbType.Date;
            if (type == typeof(bool)) return OleDbType.Boolean;
            if (type == typeof(Guid)) return OleDbType.Guid;
            if (type == typeof(byte[])) return OleDbType.LongVarBinary;
            if (type == typeof(string)) return isLong ? OleDbType.LongVarWChar : OleDbType.VarWChar;
            return OleDbType.Variant;
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
                _inner.Dispose();
            base.Dispose(disposing);
        }
    }
}
