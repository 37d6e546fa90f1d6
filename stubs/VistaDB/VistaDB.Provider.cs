// Stand-in for VistaDB.Provider (VistaDB 3's ADO.NET provider, which is not served): the connection, command and
// data reader that evnefen.Address calls, handing each query on to SQLite through Mono.Data.Sqlite.
// The data file is a SQLite file; it has no password, so the password in the connection string is not checked.
using System;
using System.Collections.Generic;
using System.IO;
using System.Text.RegularExpressions;
using Mono.Data.Sqlite;

namespace VistaDB.Provider
{
    public class VistaDBConnection : IDisposable
    {
        internal readonly SqliteConnection Inner;

        // "Data Source=<file>;password=<pw>;Open Mode=SharedReadOnly;" (spaces around "=" allowed).
        public VistaDBConnection(string connectionString)
        {
            string path = "", mode = "";
            foreach (string part in connectionString.Split(';'))
            {
                int eq = part.IndexOf('=');
                if (eq < 0) continue;
                string key = part.Substring(0, eq).Trim().ToLowerInvariant(), value = part.Substring(eq + 1).Trim();
                if (key == "data source") path = value;
                else if (key == "open mode") mode = value;
            }
            bool readOnly = mode.IndexOf("ReadOnly", StringComparison.OrdinalIgnoreCase) >= 0;
            Inner = new SqliteConnection("Data Source=" + path + ";Version=3;FailIfMissing=True" + (readOnly ? ";Read Only=True" : ""));
        }

        public void Open() => Inner.Open();
        public void Close() => Inner.Close();
        public void Dispose() => Inner.Dispose();
    }

    public class VistaDBCommand : IDisposable
    {
        readonly SqliteCommand inner;

        public VistaDBCommand(string commandText, VistaDBConnection connection)
        {
            // The county table's From and To columns are keywords in SQLite, which VistaDB takes bare before a comparison.
            inner = new SqliteCommand(Regex.Replace(commandText, @"\b(from|to)(?=\s*[<>=])", "\"$1\"", RegexOptions.IgnoreCase), connection.Inner);
            Parameters = new VistaDBParameterCollection(inner);
        }

        public VistaDBParameterCollection Parameters { get; }

        public VistaDBDataReader ExecuteReader()
        {
            using (SqliteDataReader reader = inner.ExecuteReader()) return new VistaDBDataReader(reader);
        }

        public void Dispose() => inner.Dispose();
    }

    public class VistaDBParameterCollection
    {
        readonly SqliteCommand command;
        internal VistaDBParameterCollection(SqliteCommand command) { this.command = command; }

        public void AddWithValue(string parameterName, object value) => command.Parameters.Add(new SqliteParameter(parameterName, value));
    }

    // Holds the rows of one query. Like VistaDB's reader it already stands on the first row before the first Read
    // (Address reads rd(0) straight after HasRows); the first Read still lands on that first row.
    public class VistaDBDataReader : IDisposable
    {
        readonly List<object[]> rows = new List<object[]>();
        int position = -1;

        internal VistaDBDataReader(SqliteDataReader reader)
        {
            while (reader.Read())
            {
                object[] row = new object[reader.FieldCount];
                reader.GetValues(row);
                rows.Add(row);
            }
        }

        public bool HasRows => rows.Count > 0;
        public bool IsClosed { get; private set; }

        public object this[int ordinal]
        {
            get
            {
                if (IsClosed) throw new InvalidOperationException("The data reader is closed.");
                return rows[Math.Max(position, 0)][ordinal];
            }
        }

        public bool Read()
        {
            if (IsClosed) throw new InvalidOperationException("The data reader is closed.");
            return ++position < rows.Count;
        }

        public void Close() => IsClosed = true;
        public void Dispose() => Close();
    }

    static class DataFileBuilder
    {
        // VistaDB.Provider.exe <script.sql> <data file>: builds the data file afresh from the script.
        static int Main(string[] args)
        {
            if (args.Length != 2) { Console.Error.WriteLine("usage: VistaDB.Provider.exe <script.sql> <data file>"); return 2; }
            File.Delete(args[1]);
            using (var connection = new SqliteConnection("Data Source=" + args[1] + ";Version=3"))
            {
                connection.Open();
                using (var command = new SqliteCommand(File.ReadAllText(args[0]), connection)) command.ExecuteNonQuery();
            }
            return 0;
        }
    }
}
