using System.Data.Common;

namespace System.Data.RSSBus.QuickBooks
{
    /// <summary>A named parameter of a QuickBooksCommand (@name in the command text).</summary>
    public class QuickBooksParameter : DbParameter, ICloneable
    {
        private string parameterName = "";
        private object value;
        private DbType dbType = DbType.String;
        private ParameterDirection direction = ParameterDirection.Input;
        private string sourceColumn = "";

        public QuickBooksParameter() { }

        public QuickBooksParameter(string name, object value)
        {
            ParameterName = name;
            this.value = value;
        }

        public override string ParameterName
        {
            get { return parameterName; }
            set { parameterName = value ?? ""; }
        }

        public override object Value
        {
            get { return value; }
            set { this.value = value; }
        }

        public override DbType DbType
        {
            get { return dbType; }
            set { dbType = value; }
        }

        public override ParameterDirection Direction
        {
            get { return direction; }
            set { direction = value; }
        }

        public override bool IsNullable { get; set; }
        public override int Size { get; set; }

        public override string SourceColumn
        {
            get { return sourceColumn; }
            set { sourceColumn = value ?? ""; }
        }

        public override bool SourceColumnNullMapping { get; set; }
        public override DataRowVersion SourceVersion { get; set; } = DataRowVersion.Current;

        public override void ResetDbType() { dbType = DbType.String; }

        /// <summary>The name as the command text writes it, with its '@'.</summary>
        internal string GetPrefixedName()
        {
            return parameterName.StartsWith("@") ? parameterName : "@" + parameterName;
        }

        public QuickBooksParameter Clone()
        {
            return (QuickBooksParameter)MemberwiseClone();
        }

        object ICloneable.Clone() { return Clone(); }
    }

    public delegate void RowUpdatingEventHandler(object sender, RowUpdatingEventArgs e);

    public delegate void RowUpdatedEventHandler(object sender, RowUpdatedEventArgs e);
}
