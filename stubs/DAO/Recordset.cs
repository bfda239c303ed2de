// Stand-in for DAO (the Jet engine) over SQLite: Recordset, Fields and Field. A recordset holds
// all rows of its result, read once when it opens; Field.Value gives DBNull for NULL, a Date for
// a DATETIME column, a Boolean for a BIT (yes/no) column and a Byte() for a BLOB (picture). As in
// Jet, only a table-type recordset counts all its rows at once; any other counts the rows reached.
using System;
using System.Collections.Generic;

namespace DAO
{
    public class Recordset
    {
        readonly Database db;
        readonly string table;
        readonly bool tableType;
        List<string> names = new List<string>();
        List<object[]> rows = new List<object[]>();
        int pos, reached;

        internal Recordset(Database db, string sql, string table, bool tableType)
        {
            this.db = db;
            this.table = table;
            this.tableType = tableType;
            Load(sql, null);
        }

        void Load(string sql, object key)
        {
            names = new List<string>();
            rows = new List<object[]>();
            pos = 0;
            reached = 1;
            using (var cmd = db.Command(sql))
            {
                cmd.Parameters.AddWithValue("@key", key ?? DBNull.Value);
                using (var r = cmd.ExecuteReader())
                {
                    for (int i = 0; i < r.FieldCount; i++) names.Add(r.GetName(i));
                    while (r.Read())
                    {
                        var row = new object[r.FieldCount];
                        for (int i = 0; i < row.Length; i++) row[i] = r.GetValue(i);
                        rows.Add(row);
                    }
                }
            }
        }

        public Fields Fields { get { return new Fields(this); } }

        public Field this[string name] { get { return Fields[name]; } }

        public bool EOF { get { return pos >= rows.Count; } }

        /// <summary>All rows of a table-type recordset; else the rows reached so far (all after MoveLast).</summary>
        public int RecordCount { get { return tableType ? rows.Count : Math.Min(reached, rows.Count); } }

        public void MoveFirst() { pos = 0; }

        public void MoveNext() { pos++; reached = Math.Max(reached, pos + 1); }

        public void MoveLast()
        {
            if (rows.Count == 0) throw new InvalidOperationException("No current record.");
            pos = rows.Count - 1;
            reached = rows.Count;
        }

        public void Close() { rows.Clear(); }

        /// <summary>The column a table-type recordset seeks on (the index is named after it).</summary>
        public string Index { get; set; }

        public bool NoMatch { get; private set; }

        /// <summary>Stands on the first row whose Index column compares to the key; a Field counts by its Value.</summary>
        public void Seek(string comparison, object key)
        {
            if (key is Field) key = ((Field)key).Value;
            Load("SELECT * FROM [" + table + "] WHERE [" + Index + "] " + comparison + " @key ORDER BY [" + Index + "]", key);
            NoMatch = EOF;
        }

        /// <summary>A name as the result gives it, else the column it names after a dot (toernooiindex.dln for dln).</summary>
        internal int Ordinal(string name)
        {
            int i = names.FindIndex(n => string.Equals(n, name, StringComparison.OrdinalIgnoreCase));
            if (i < 0 && !name.Contains(".")) i = names.FindIndex(n => n.EndsWith("." + name, StringComparison.OrdinalIgnoreCase));
            if (i < 0) throw new IndexOutOfRangeException("Item not found in this collection: " + name);
            return i;
        }

        internal object Value(int ordinal)
        {
            if (EOF) throw new InvalidOperationException("No current record.");
            return rows[pos][ordinal];
        }
    }

    public class Fields
    {
        readonly Recordset rs;

        internal Fields(Recordset rs) { this.rs = rs; }

        public Field this[string name] { get { return new Field(rs, rs.Ordinal(name)); } }
    }

    /// <summary>A column of the recordset; its Value is that of the current row.</summary>
    public class Field
    {
        readonly Recordset rs;
        readonly int ordinal;

        internal Field(Recordset rs, int ordinal) { this.rs = rs; this.ordinal = ordinal; }

        public object Value { get { return rs.Value(ordinal); } }
    }
}
