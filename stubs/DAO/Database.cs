// Stand-in for DAO (the Jet engine) over SQLite: DBEngine, Database and the enums the program
// uses. A .mdb file is an SQLite database file; the SQL, written in Jet's dialect, is translated.
using System;
using System.Collections.Generic;
using System.IO;
using System.Text.RegularExpressions;
using Mono.Data.Sqlite;

namespace DAO
{
    public enum RecordsetTypeEnum { dbOpenTable = 1, dbOpenDynaset = 2, dbOpenSnapshot = 4 }

    public enum RecordsetOptionEnum { dbReadOnly = 4, dbFailOnError = 128 }

    public class DBEngine
    {
        /// <summary>Opens an existing database file; Windows backslashes become '/' on Linux.</summary>
        public Database OpenDatabase(string name)
        {
            return new Database(Path.DirectorySeparatorChar == '/' ? name.Replace('\\', '/') : name);
        }
    }

    public class Database
    {
        readonly SqliteConnection con;

        internal Database(string path)
        {
            con = new SqliteConnection("Data Source=" + path + ";FailIfMissing=True");
            con.Open();
        }

        /// <summary>A table-type recordset, or a plain table name, holds the whole table.</summary>
        public Recordset OpenRecordset(string name, RecordsetTypeEnum type, RecordsetOptionEnum options = 0)
        {
            bool table = type == RecordsetTypeEnum.dbOpenTable || !name.Trim().Contains(" ");
            return new Recordset(this, table ? "SELECT * FROM [" + name.Trim() + "]" : Jet(name), table ? name.Trim() : null, type == RecordsetTypeEnum.dbOpenTable);
        }

        public void Execute(string sql, RecordsetOptionEnum options = 0)
        {
            using (var cmd = Command(Jet(sql))) cmd.ExecuteNonQuery();
        }

        public void Close()
        {
            con.Dispose();
        }

        /// <summary>
        /// Columns come back named as written (VE2.naam); "select *" names them alias.column, as
        /// Jet does for a column that two tables share (PI.Poomsaetype).
        /// </summary>
        internal SqliteCommand Command(string sql)
        {
            var cmd = con.CreateCommand();
            cmd.CommandText = "PRAGMA short_column_names=0; PRAGMA full_column_names=" + (Regex.IsMatch(sql, @"^\s*select\s+\*", RegexOptions.IgnoreCase) ? "1" : "0");
            cmd.ExecuteNonQuery();
            cmd.CommandText = sql;
            return cmd;
        }

        const string Term = @"(?:[\w.\[\]]+(?:\([^()]*\))?|\x01\d+\x01|\([^()]*\))";

        /// <summary>
        /// Jet to SQLite: #yyyy/MM/dd# becomes the text Mono.Data.Sqlite stores for a date, '&' a
        /// join of strings in which Null counts as "", cdbl a cast to real, mid and right substr.
        /// String literals are set aside first, so nothing inside them changes.
        /// </summary>
        internal static string Jet(string sql)
        {
            var lits = new List<string>();
            Func<string, string> keep = s => { lits.Add(s); return "\x01" + (lits.Count - 1) + "\x01"; };
            sql = Regex.Replace(sql, "'(?:[^']|'')*'", m => keep(m.Value));
            sql = Regex.Replace(sql, @"#(\d{4})[/.-](\d{1,2})[/.-](\d{1,2})#", m => keep(string.Format("'{0}-{1:D2}-{2:D2} 00:00:00'", m.Groups[1].Value, int.Parse(m.Groups[2].Value), int.Parse(m.Groups[3].Value))));
            string before;
            do
            {
                before = sql;
                sql = Regex.Replace(sql, "(" + Term + @")\s*&\s*(" + Term + ")", "ifnull($1,'')||ifnull($2,'')");
            } while (sql != before);
            sql = Regex.Replace(sql, @"\bcdbl\s*\(([^()]+)\)", "cast($1 as real)", RegexOptions.IgnoreCase);
            sql = Regex.Replace(sql, @"\bright\s*\(([^(),]+),([^()]+)\)", "substr($1,-($2))", RegexOptions.IgnoreCase);
            sql = Regex.Replace(sql, @"\bmid\s*\(", "substr(", RegexOptions.IgnoreCase);
            return Regex.Replace(sql, @"\x01(\d+)\x01", m => lits[int.Parse(m.Groups[1].Value)]);
        }
    }
}
