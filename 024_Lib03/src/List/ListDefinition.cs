using System;
using System.Data;

namespace Lib03.List
{
    /// <summary>
    /// The list definition tables a hierarchical list is built on: the fields (LFLD), the list
    /// columns that name a field (LISTST03, key LFLDST03) and the values of each column
    /// (LISTST03ST01, a child of LISTST03).
    /// </summary>
    public class ListDefinition : DataSet
    {
        public ListDefinition()
        {
            DataSetName = "ListDefinition";
            LFLD = new LFLDDataTable();
            LISTST03 = new LISTST03DataTable();
            LISTST03ST01 = new LISTST03ST01DataTable();
            Tables.Add(LFLD);
            Tables.Add(LISTST03);
            Tables.Add(LISTST03ST01);
            Relations.Add("LISTST03_LFLDST03", LFLD.PKEYColumn, LISTST03.LFLDST03Column, false);
            Relations.Add("LISTST03_LISTST03ST01", LISTST03.PKEYColumn, LISTST03ST01.LISTST03PKEYColumn, false);
        }

        public LFLDDataTable LFLD { get; }
        public LISTST03DataTable LISTST03 { get; }
        public LISTST03ST01DataTable LISTST03ST01 { get; }

        public class LFLDDataTable : DataTable
        {
            public LFLDDataTable() : base("LFLD")
            {
                PKEYColumn = Columns.Add("PKEY", typeof(string));
                CAPTIONColumn = Columns.Add("CAPTION", typeof(string));
                DBCOLUMNTYPEColumn = Columns.Add("DBCOLUMNTYPE", typeof(int));
                PrimaryKey = new[] { PKEYColumn };
            }

            public DataColumn PKEYColumn { get; }
            public DataColumn CAPTIONColumn { get; }
            public DataColumn DBCOLUMNTYPEColumn { get; }

            public LFLDRow NewLFLDRow() => (LFLDRow)NewRow();
            protected override Type GetRowType() => typeof(LFLDRow);
            protected override DataRow NewRowFromBuilder(DataRowBuilder builder) => new LFLDRow(builder);
        }

        public class LFLDRow : DataRow
        {
            internal LFLDRow(DataRowBuilder builder) : base(builder) { }

            private LFLDDataTable T => (LFLDDataTable)Table;

            public string PKEY { get => (string)this[T.PKEYColumn]; set => this[T.PKEYColumn] = value; }
            public string Caption { get => this[T.CAPTIONColumn] as string; set => this[T.CAPTIONColumn] = value; }
            public int DBColumnType { get => (int)this[T.DBCOLUMNTYPEColumn]; set => this[T.DBCOLUMNTYPEColumn] = value; }
        }

        public class LISTST03DataTable : DataTable
        {
            public LISTST03DataTable() : base("LISTST03")
            {
                PKEYColumn = Columns.Add("PKEY", typeof(string));
                LFLDST03Column = Columns.Add("LFLDST03", typeof(string));
                PrimaryKey = new[] { PKEYColumn };
            }

            public DataColumn PKEYColumn { get; }
            public DataColumn LFLDST03Column { get; }

            public LISTST03Row NewLISTST03Row() => (LISTST03Row)NewRow();
            protected override Type GetRowType() => typeof(LISTST03Row);
            protected override DataRow NewRowFromBuilder(DataRowBuilder builder) => new LISTST03Row(builder);
        }

        public class LISTST03Row : DataRow
        {
            internal LISTST03Row(DataRowBuilder builder) : base(builder) { }

            private LISTST03DataTable T => (LISTST03DataTable)Table;

            public string PKEY { get => (string)this[T.PKEYColumn]; set => this[T.PKEYColumn] = value; }
            public string LFLDST03 { get => this[T.LFLDST03Column] as string; set => this[T.LFLDST03Column] = value; }

            /// <summary>The field the column shows, or null when the key names none.</summary>
            public LFLDRow LFLDRow => (LFLDRow)GetParentRow("LISTST03_LFLDST03");
        }

        public class LISTST03ST01DataTable : DataTable
        {
            public LISTST03ST01DataTable() : base("LISTST03ST01")
            {
                LISTST03PKEYColumn = Columns.Add("LISTST03PKEY", typeof(string));
                VALUESTRColumn = Columns.Add("VALUESTR", typeof(string));
                VALUENUMColumn = Columns.Add("VALUENUM", typeof(double));
                VALUEDATColumn = Columns.Add("VALUEDAT", typeof(DateTime));
            }

            public DataColumn LISTST03PKEYColumn { get; }
            public DataColumn VALUESTRColumn { get; }
            public DataColumn VALUENUMColumn { get; }
            public DataColumn VALUEDATColumn { get; }

            public LISTST03ST01Row NewLISTST03ST01Row() => (LISTST03ST01Row)NewRow();
            protected override Type GetRowType() => typeof(LISTST03ST01Row);
            protected override DataRow NewRowFromBuilder(DataRowBuilder builder) => new LISTST03ST01Row(builder);
        }

        public class LISTST03ST01Row : DataRow
        {
            internal LISTST03ST01Row(DataRowBuilder builder) : base(builder) { }
        }
    }
}
