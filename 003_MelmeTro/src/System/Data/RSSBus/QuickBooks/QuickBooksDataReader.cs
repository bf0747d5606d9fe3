using System.Collections;
using System.Data.Common;
using System.Globalization;
using QbXml.Transactions;

namespace System.Data.RSSBus.QuickBooks
{
    /// <summary>
    /// Reads the rows of a command's statements, one result per statement; each statement runs when the
    /// reader reaches it (the first one on creation). Closing raises Closed.
    /// </summary>
    public class QuickBooksDataReader : DbDataReader
    {
        private readonly CommandStatement[] statements;
        private readonly QueryExecutor executor;
        private int statementIndex = -1;
        private DataResult result;
        private DataTable schema;
        private bool hasPendingRow;
        private bool onRow;
        private bool closed;
        private int recordsAffected = -1;

        public event EventHandler Closed;

        internal QuickBooksDataReader(CommandStatement[] statements, QueryExecutor executor)
        {
            this.statements = statements;
            this.executor = executor;
            NextResult();
        }

        public override bool NextResult()
        {
            if (closed) throw ErrorFactory.CreateException(300);
            if (result != null) result.Close();
            result = null;
            onRow = false;
            hasPendingRow = false;
            if (++statementIndex >= statements.Length) return false;
            result = executor.Execute(statements[statementIndex]);
            schema = result.GetSchemaTable();
            int affected = result.RecordsAffected >= 0 ? result.RecordsAffected : executor.RowsAffected[0];
            if (affected >= 0 && !(result is TableResult)) recordsAffected = (recordsAffected < 0 ? 0 : recordsAffected) + affected;
            hasPendingRow = result.Read();
            return true;
        }

        public override bool Read()
        {
            if (closed) throw ErrorFactory.CreateException(300);
            if (result == null) return false;
            if (hasPendingRow)
            {
                hasPendingRow = false;
                onRow = true;
                return true;
            }
            if (!onRow) return false;
            onRow = result.Read();
            return onRow;
        }

        public override void Close()
        {
            if (closed) return;
            closed = true;
            if (result != null) result.Close();
            result = null;
            EventHandler handler = Closed;
            if (handler != null) handler(this, EventArgs.Empty);
        }

        public override bool IsClosed { get { return closed; } }
        public override int RecordsAffected { get { return recordsAffected; } }
        public override int Depth { get { return 0; } }
        public override bool HasRows { get { return hasPendingRow || onRow; } }
        public override int FieldCount { get { return schema == null ? 0 : schema.Rows.Count; } }

        public override DataTable GetSchemaTable() { return schema; }

        public override string GetName(int ordinal) { return (string)schema.Rows[ordinal]["ColumnName"]; }

        public override int GetOrdinal(string name)
        {
            for (int i = 0; i < FieldCount; i++)
            {
                if (string.Equals(GetName(i), name, StringComparison.OrdinalIgnoreCase)) return i;
            }
            throw new IndexOutOfRangeException("Column [" + name + "] is not in the result.");
        }

        public override Type GetFieldType(int ordinal) { return (Type)schema.Rows[ordinal]["DataType"]; }

        public override string GetDataTypeName(int ordinal) { return GetFieldType(ordinal).Name; }

        public override object GetValue(int ordinal)
        {
            if (closed) throw ErrorFactory.CreateException(300);
            if (!onRow) throw ErrorFactory.CreateException(301);
            object value = result.GetValue(ordinal);
            return value ?? DBNull.Value;
        }

        public override int GetValues(object[] values)
        {
            int n = Math.Min(values.Length, FieldCount);
            for (int i = 0; i < n; i++) values[i] = GetValue(i);
            return n;
        }

        public override bool IsDBNull(int ordinal) { return GetValue(ordinal) == DBNull.Value; }

        public override object this[int ordinal] { get { return GetValue(ordinal); } }
        public override object this[string name] { get { return GetValue(GetOrdinal(name)); } }

        public override bool GetBoolean(int ordinal) { return Convert.ToBoolean(NotNull(ordinal), CultureInfo.InvariantCulture); }
        public override byte GetByte(int ordinal) { return Convert.ToByte(NotNull(ordinal), CultureInfo.InvariantCulture); }
        public override char GetChar(int ordinal) { return Convert.ToChar(NotNull(ordinal), CultureInfo.InvariantCulture); }
        public override DateTime GetDateTime(int ordinal) { return Convert.ToDateTime(NotNull(ordinal), CultureInfo.InvariantCulture); }
        public override decimal GetDecimal(int ordinal) { return Convert.ToDecimal(NotNull(ordinal), CultureInfo.InvariantCulture); }
        public override double GetDouble(int ordinal) { return Convert.ToDouble(NotNull(ordinal), CultureInfo.InvariantCulture); }
        public override float GetFloat(int ordinal) { return Convert.ToSingle(NotNull(ordinal), CultureInfo.InvariantCulture); }
        public override Guid GetGuid(int ordinal) { return new Guid(Convert.ToString(NotNull(ordinal), CultureInfo.InvariantCulture)); }
        public override short GetInt16(int ordinal) { return Convert.ToInt16(NotNull(ordinal), CultureInfo.InvariantCulture); }
        public override int GetInt32(int ordinal) { return Convert.ToInt32(NotNull(ordinal), CultureInfo.InvariantCulture); }
        public override long GetInt64(int ordinal) { return Convert.ToInt64(NotNull(ordinal), CultureInfo.InvariantCulture); }
        public override string GetString(int ordinal) { return Convert.ToString(NotNull(ordinal), CultureInfo.InvariantCulture); }

        public override long GetBytes(int ordinal, long dataOffset, byte[] buffer, int bufferOffset, int length)
        {
            throw new NotSupportedException("QuickBooks columns hold no binary data.");
        }

        public override long GetChars(int ordinal, long dataOffset, char[] buffer, int bufferOffset, int length)
        {
            string s = GetString(ordinal);
            if (buffer == null) return s.Length;
            int n = (int)Math.Max(0, Math.Min(length, s.Length - dataOffset));
            s.CopyTo((int)dataOffset, buffer, bufferOffset, n);
            return n;
        }

        public override IEnumerator GetEnumerator() { return new DbEnumerator(this); }

        private object NotNull(int ordinal)
        {
            object value = GetValue(ordinal);
            if (value == DBNull.Value) throw ErrorFactory.CreateException(401);
            return value;
        }
    }
}
