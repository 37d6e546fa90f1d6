// Part of the SQL Server stand-in: one client connection, its MariaDB connection and its requests.
using System.Buffers.Binary;
using System.Text;
using MySqlConnector;

namespace SqlServerStandIn;

public sealed class Session
{
    readonly TdsStream tds;
    MySqlConnection db;
    public MySqlConnection Db => db;
    string user = "", loginDb = "", currentDb = "";
    public string DateFormat = "mdy";
    bool noCount;
    /// <summary>Names of this database's bit columns (BIT or TINYINT(1)) that no table uses for another type.</summary>
    public HashSet<string> BitColumns = new(StringComparer.OrdinalIgnoreCase);

    static readonly bool Trace = Environment.GetEnvironmentVariable("SQLSERVER_TRACE") == "1";
    public Session(Stream stream) { tds = new TdsStream(stream); }

    public async Task Run()
    {
        while (true)
        {
            var msg = await tds.ReadMessage();
            if (msg == null) break;
            var (type, status, data) = msg.Value;
            if (Trace) Console.WriteLine($"<- type {type} status {status} {data.Length} bytes");
            var w = new TdsWriter();
            // Resetting restores only the date format, NOCOUNT, the database and the bit-column
            // list. SQL Server's connection reset also drops the session's temporary tables and
            // clears its other SET options. Here the MariaDB connection keeps its own state.
            if ((status & 0x18) != 0 && db != null) await Reset(w);
            switch (type)
            {
                case 0x12: await tds.Send(4, PreLoginAnswer()); continue;
                case 0x10:
                    if (!await Login(data, w)) { await tds.Send(4, w.ToArray()); return; }
                    break;
                case 0x01: case 0x03:
                    try { if (type == 1) await Batch(data, w); else await Rpc(data, w); }
                    catch (Exception e) when (e is not IOException && e is not MySqlException { IsTransient: true })
                    {
                        // a request this stand-in could not read: answered with an error, the connection stays
                        w = new TdsWriter(); WriteError(w, e); w.Done(0xFD, TdsWriter.DoneError, 0, 0);
                    }
                    break;
                // An attention is only acknowledged. Each request runs to completion before the
                // next message is read, whereas SQL Server would cancel the request that is
                // running.
                case 0x06: w.Done(0xFD, TdsWriter.DoneAttn, 0, 0); break;
                // SQL Server acts on a transaction manager request, for example by beginning or
                // committing a transaction. Here nothing is begun or committed, and only a DONE
                // token is sent back.
                case 0x0E: w.Done(0xFD, 0, 0, 0); break; // transaction manager request: nothing to do
                default: w.Error(50000, 16, $"The stand-in does not take TDS message type {type}."); w.Done(0xFD, TdsWriter.DoneError, 0, 0); break;
            }
            if (Trace) Console.WriteLine($"-> {w.Ms.Length} bytes " + Convert.ToHexString(w.ToArray()));
            await tds.Send(4, w.ToArray());
        }
        if (db != null) await db.DisposeAsync();
    }

    static byte[] PreLoginAnswer()
    {
        // VERSION, ENCRYPTION = ENCRYPT_NOT_SUP, INSTOPT, THREADID, MARS = off
        var opts = new (byte token, byte[] data)[] { (0, new byte[] { 16, 0, 0x0F, 0xA0, 0, 0 }), (1, new byte[] { 2 }), (2, new byte[] { 0 }), (3, Array.Empty<byte>()), (4, new byte[] { 0 }) };
        var ms = new MemoryStream();
        int off = opts.Length * 5 + 1;
        foreach (var (t, d) in opts) { ms.WriteByte(t); ms.WriteByte((byte)(off >> 8)); ms.WriteByte((byte)off); ms.WriteByte((byte)(d.Length >> 8)); ms.WriteByte((byte)d.Length); off += d.Length; }
        ms.WriteByte(0xFF);
        foreach (var (_, d) in opts) ms.Write(d);
        return ms.ToArray();
    }

    async Task<bool> Login(byte[] d, TdsWriter w)
    {
        string Field(int at) => Encoding.Unicode.GetString(d, BitConverter.ToUInt16(d, at), BitConverter.ToUInt16(d, at + 2) * 2);
        int packetSize = BitConverter.ToInt32(d, 8);
        user = Field(40);
        var pw = new byte[BitConverter.ToUInt16(d, 46) * 2];
        int pwAt = BitConverter.ToUInt16(d, 44);
        for (int i = 0; i < pw.Length; i++) { byte b = (byte)(d[pwAt + i] ^ 0xA5); pw[i] = (byte)((b >> 4) | (b << 4)); }
        string password = Encoding.Unicode.GetString(pw);
        string database = Field(68);
        var csb = new MySqlConnectionStringBuilder(Program.MySqlBase)
        {
            UserID = user, Password = password, Database = database, AllowUserVariables = true, ConvertZeroDateTime = true,
            GuidFormat = MySqlGuidFormat.None, DefaultCommandTimeout = 0, CharacterSet = "utf8mb4", Pooling = false
        };
        try
        {
            db = new MySqlConnection(csb.ConnectionString);
            await db.OpenAsync();
            // Backslash escapes stay on for this session: MySqlConnector escapes parameter values that way; TSql.Rewrite doubles a literal's backslashes.
            await Exec("SET SESSION sql_mode='NO_ENGINE_SUBSTITUTION'");
        }
        catch (MySqlException e)
        {
            db = null;
            if (e.ErrorCode == MySqlErrorCode.UnknownDatabase)
                w.Error(4060, 11, $"Cannot open database \"{database}\" requested by the login. The login failed.");
            else
                w.Error(18456, 14, $"Login failed for user '{user}'.");
            w.Done(0xFD, TdsWriter.DoneError, 0, 0);
            Console.WriteLine($"login refused: {user} {database}: {e.Message}");
            return false;
        }
        loginDb = currentDb = string.IsNullOrEmpty(database) ? "master" : database;
        await LoadBitColumns();
        if (packetSize >= 512 && packetSize <= 32767) tds.PacketSize = packetSize;
        w.EnvChange(1, currentDb, "master");
        w.EnvChangeBytes(7, TdsWriter.Collation, Array.Empty<byte>());
        w.Info(5701, $"Changed database context to '{currentDb}'.");
        w.EnvChange(2, "us_english", "");
        w.LoginAck();
        w.EnvChange(4, tds.PacketSize.ToString(), "4096");
        w.Done(0xFD, 0, 0, 0);
        return true;
    }

    // sp_reset_connection: what a pooled connection carries over is set back to a fresh login's state.
    async Task Reset(TdsWriter w)
    {
        DateFormat = "mdy"; noCount = false;
        if (!currentDb.Equals(loginDb, StringComparison.OrdinalIgnoreCase)) { await Exec("USE `" + loginDb + "`"); currentDb = loginDb; }
        await LoadBitColumns();
        w.EnvChangeBytes(18, Array.Empty<byte>(), Array.Empty<byte>());
    }

    async Task LoadBitColumns()
    {
        var set = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
        using var c = new MySqlCommand("SELECT COLUMN_NAME FROM information_schema.COLUMNS WHERE TABLE_SCHEMA = DATABASE() GROUP BY COLUMN_NAME HAVING MIN(DATA_TYPE = 'bit' OR COLUMN_TYPE LIKE 'tinyint(1)%') = 1", db);
        using var r = await c.ExecuteReaderAsync();
        while (await r.ReadAsync()) set.Add(r.GetString(0));
        BitColumns = set;
    }

    async Task Exec(string sql) { using var c = new MySqlCommand(sql, db); await c.ExecuteNonQueryAsync(); }

    // ---- SQL batch -----------------------------------------------------------------------------
    async Task Batch(byte[] d, TdsWriter w)
    {
        int skip = BitConverter.ToInt32(d, 0);
        string text = Encoding.Unicode.GetString(d, skip, d.Length - skip);
        await RunText(text, new List<MySqlParameter>(), w, 0xFD, true);
    }

    /// <summary>Runs a T-SQL text statement by statement; writes result sets and DONE tokens.</summary>
    async Task<bool> RunText(string text, List<MySqlParameter> pars, TdsWriter w, byte doneToken, bool final)
    {
        var statements = TSql.Split(text);
        for (int i = 0; i < statements.Count; i++)
        {
            bool last = final && i == statements.Count - 1;
            ushort more = last ? (ushort)0 : TdsWriter.DoneMore;
            var st = statements[i];
            string sql = null;
            try
            {
                var local = TSql.Local(st, this);
                if (local == TSql.LocalKind.Handled) { if (last) w.Done(doneToken, more, 0, 0); continue; }
                if (local == TSql.LocalKind.NoCountOn || local == TSql.LocalKind.NoCountOff) { noCount = local == TSql.LocalKind.NoCountOn; if (last) w.Done(doneToken, more, 0, 0); continue; }
                if (local == TSql.LocalKind.Use)
                {
                    string name = TSql.UseName(st);
                    await Exec("USE `" + name + "`");
                    w.EnvChange(1, name, currentDb); currentDb = name;
                    await LoadBitColumns();
                    w.Info(5701, $"Changed database context to '{name}'.");
                    w.Done(doneToken, more, 0, 0);
                    continue;
                }
                if (OpenRowset.Matches(st)) { await OpenRowset.Run(st, this, w, doneToken, more); continue; }
                sql = TSql.Rewrite(st, this);
                if (string.IsNullOrWhiteSpace(sql)) { if (last) w.Done(doneToken, more, 0, 0); continue; }
                using var cmd = new MySqlCommand(sql, db);
                // a string parameter that is a date is read under the DATEFORMAT in force now (the text may have set it)
                foreach (var p in pars) { var q = p.Clone(); q.Value = TSql.ParamValue(p.Value, this); cmd.Parameters.Add(q); }
                ushort curCmd = TSql.CurCmd(st);
                using var r = await cmd.ExecuteReaderAsync();
                int sets = 0;
                do
                {
                    if (r.FieldCount > 0) { sets++; long n = await WriteResultSet(r, w); w.Done(doneToken, (ushort)(TdsWriter.DoneMore | TdsWriter.DoneCount), 0xC1, n); }
                } while (await r.NextResultAsync());
                int affected = r.RecordsAffected;
                if (sets == 0 || last)
                {
                    bool count = !noCount && sets == 0 && affected >= 0;
                    w.Done(doneToken, (ushort)(more | (count ? TdsWriter.DoneCount : 0)), sets > 0 ? (ushort)0xC1 : curCmd, count ? affected : 0);
                }
            }
            catch (Exception e)
            {
                WriteError(w, e);
                Console.WriteLine("  in: " + (sql ?? string.Concat(st.Select(x => x.Text)).Trim()));
                // The first failing statement ends the whole batch. SQL Server, by contrast, goes
                // on to the next statement after many errors, such as a duplicate key, unless
                // XACT_ABORT is on.
                w.Done(doneToken, (ushort)(TdsWriter.DoneError | (final ? 0 : TdsWriter.DoneMore)), 0, 0);
                return false;
            }
        }
        if (statements.Count == 0 && final) w.Done(doneToken, 0, 0, 0);
        return true;
    }

    static readonly Dictionary<int, int> ErrorNumbers = new()
    {
        [1062] = 2627, [1146] = 208, [1054] = 207, [1064] = 102, [1451] = 547, [1452] = 547, [1048] = 515, [1305] = 2812, [1318] = 8144, [1406] = 8152, [1366] = 245, [1292] = 241,
    };

    public static void WriteError(TdsWriter w, Exception e, string proc = "")
    {
        // Only the MariaDB errors listed above get a SQL Server number; any other becomes 50000.
        // Every error here goes out at severity 16, whereas SQL Server gives each error its own
        // number and severity.
        int number = 50000;
        if (e is MySqlException me && ErrorNumbers.TryGetValue(me.Number, out var n)) number = n;
        if (e is TSqlException te) number = te.Number;
        Console.WriteLine($"error {number}{(proc != "" ? " in procedure " + proc : "")}: {e.Message}");
        w.Error(number, 16, e.Message, proc);
    }

    // ---- result sets ---------------------------------------------------------------------------
    public static async Task<long> WriteResultSet(MySqlDataReader r, TdsWriter w)
    {
        var schema = await r.GetColumnSchemaAsync();
        int n = r.FieldCount;
        var rows = new List<object[]>();
        while (await r.ReadAsync())
        {
            var row = new object[n];
            for (int i = 0; i < n; i++) row[i] = r.IsDBNull(i) ? DBNull.Value : r.GetValue(i);
            rows.Add(row);
        }
        var cols = new List<TdsCol>();
        for (int i = 0; i < n; i++)
        {
            var c = (MySqlDbColumn)schema[i];
            cols.Add(MapColumn(c, rows, i));
        }
        WriteRows(w, cols, rows);
        return rows.Count;
    }

    public static void WriteRows(TdsWriter w, List<TdsCol> cols, List<object[]> rows)
    {
        w.ColMetadata(cols);
        foreach (var row in rows) w.Row(cols, row);
    }

    static TdsCol MapColumn(MySqlDbColumn c, List<object[]> rows, int i)
    {
        // Every column goes as nullable: SqlClient reads a NOT NULL column of a nullable type (INTN, ...) as its fixed-length type.
        var col = new TdsCol { Name = c.ColumnName, Identity = c.IsAutoIncrement ?? false };
        bool computed = string.IsNullOrEmpty(c.BaseTableName);
        // SQL Server gives an expression without an alias no name (DataTable then calls it Column1, ...)
        if (computed && (col.Name.Contains('(') || double.TryParse(col.Name, out _) || col.Name.StartsWith('\''))) col.Name = "";
        bool FitsInt() => rows.All(r => r[i] is DBNull || (Convert.ToDecimal(r[i]) % 1 == 0 && Convert.ToDecimal(r[i]) >= int.MinValue && Convert.ToDecimal(r[i]) <= int.MaxValue));
        int MaxLen(Func<object, int> len) => rows.Count == 0 ? 0 : rows.Max(r => r[i] is DBNull ? 0 : len(r[i]));
        switch (c.ProviderType)
        {
            case MySqlDbType.Bool: col.Kind = TdsKind.Bit; break;
            case MySqlDbType.Bit: if ((c.ColumnSize ?? 1) <= 1) col.Kind = TdsKind.Bit; else { col.Kind = TdsKind.Int; col.Size = 8; } break;
            case MySqlDbType.UByte: col.Kind = TdsKind.Int; col.Size = 1; break;
            case MySqlDbType.Byte: case MySqlDbType.Int16: case MySqlDbType.Year: col.Kind = TdsKind.Int; col.Size = 2; break;
            case MySqlDbType.UInt16: case MySqlDbType.Int24: case MySqlDbType.UInt24: case MySqlDbType.Int32: col.Kind = TdsKind.Int; col.Size = 4; break;
            case MySqlDbType.UInt32: col.Kind = TdsKind.Int; col.Size = 8; break;
            case MySqlDbType.Int64: case MySqlDbType.UInt64:
                col.Kind = TdsKind.Int; col.Size = computed && FitsInt() ? 4 : 8; break;
            case MySqlDbType.Decimal: case MySqlDbType.NewDecimal:
                if (computed && (c.NumericScale ?? 0) == 0 && FitsInt()) { col.Kind = TdsKind.Int; col.Size = 4; }
                else { col.Kind = TdsKind.Decimal; col.Scale = (byte)Math.Min(38, c.NumericScale ?? 0); }
                break;
            case MySqlDbType.Float: col.Kind = TdsKind.Float; col.Size = 4; break;
            case MySqlDbType.Double: col.Kind = TdsKind.Float; col.Size = 8; break;
            case MySqlDbType.DateTime: case MySqlDbType.Timestamp: case MySqlDbType.Newdate: col.Kind = TdsKind.DateTime2; break;
            case MySqlDbType.Date: col.Kind = TdsKind.Date; break;
            case MySqlDbType.Time: col.Kind = TdsKind.Time; break;
            case MySqlDbType.Null: col.Kind = TdsKind.Int; col.Size = 4; break;
            case MySqlDbType.Binary: case MySqlDbType.VarBinary: case MySqlDbType.TinyBlob: case MySqlDbType.Blob: case MySqlDbType.MediumBlob: case MySqlDbType.LongBlob: case MySqlDbType.Geometry:
                {
                    col.Kind = TdsKind.VarBinary;
                    int max = MaxLen(v => v is byte[] b ? b.Length : Encoding.UTF8.GetByteCount(v.ToString()));
                    int declared = c.ColumnSize ?? -1;
                    col.Size = max > 8000 || declared > 8000 || declared <= 0 ? -1 : Math.Max(declared, max);
                    break;
                }
            default:
                {
                    col.Kind = TdsKind.NVarChar;
                    int max = MaxLen(v => TdsCol.ToText(v).Length);
                    int declared = c.ColumnSize ?? -1;
                    col.Size = max > 4000 || declared > 4000 || declared <= 0 ? -1 : Math.Max(declared, max);
                    break;
                }
        }
        return col;
    }

    // ---- RPC -----------------------------------------------------------------------------------
    async Task Rpc(byte[] d, TdsWriter w)
    {
        var rd = new RpcReader(d, BitConverter.ToInt32(d, 0));
        while (!rd.End)
        {
            string proc; int procId = 0;
            int nameLen = rd.U16();
            // Procedure ids other than 10 are refused with error 2812. So sp_prepare, sp_execute
            // and the other procedure ids that SQL Server runs are not available here.
            if (nameLen == 0xFFFF) { procId = rd.U16(); proc = procId == 10 ? "sp_executesql" : "#" + procId; }
            else proc = rd.Chars(nameLen);
            rd.U16(); // option flags
            var pars = new List<RpcParam>();
            while (!rd.End && !rd.AtBatchSeparator) pars.Add(rd.Param());
            bool more = !rd.End; if (more) rd.Skip(1);
            try
            {
                if (proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase)) await ExecuteSql(pars, w, !more);
                else if (proc.StartsWith("#")) throw new TSqlException(2812, $"The stand-in does not take system procedure {procId}.");
                else await CallProcedure(proc, pars, w, !more);
            }
            catch (Exception e)
            {
                WriteError(w, e, proc);
                w.Done(0xFE, (ushort)(TdsWriter.DoneError | (more ? TdsWriter.DoneMore : 0)), 0, 0);
            }
        }
    }

    async Task ExecuteSql(List<RpcParam> pars, TdsWriter w, bool final)
    {
        string text = pars.Count > 0 ? Convert.ToString(pars[0].Value) : "";
        var bound = pars.Skip(2).Select(p => new MySqlParameter(p.Name, p.Value)).ToList();
        bool ok = await RunText(text, bound, w, 0xFF, false);
        if (!ok) { w.Done(0xFE, final ? (ushort)0 : TdsWriter.DoneMore, 0, 0); return; }
        w.ReturnStatus(0);
        w.Done(0xFE, final ? (ushort)0 : TdsWriter.DoneMore, 0, 0);
    }

    async Task CallProcedure(string proc, List<RpcParam> pars, TdsWriter w, bool final)
    {
        string name = TSql.ObjectName(proc);
        var formal = new List<(string name, string mode)>();
        using (var q = new MySqlCommand("SELECT PARAMETER_NAME, PARAMETER_MODE FROM information_schema.PARAMETERS WHERE SPECIFIC_SCHEMA = DATABASE() AND SPECIFIC_NAME = @n AND ROUTINE_TYPE = 'PROCEDURE' AND ORDINAL_POSITION > 0 ORDER BY ORDINAL_POSITION", db))
        {
            q.Parameters.AddWithValue("@n", name);
            using var r = await q.ExecuteReaderAsync();
            while (await r.ReadAsync()) formal.Add((r.GetString(0), r.GetString(1)));
        }
        // A procedure declared with COMMENT 'SET NOCOUNT ON' runs as the T-SQL one did: no rows-affected count.
        string comment;
        using (var q = new MySqlCommand("SELECT ROUTINE_COMMENT FROM information_schema.ROUTINES WHERE ROUTINE_SCHEMA = DATABASE() AND ROUTINE_NAME = @n AND ROUTINE_TYPE = 'PROCEDURE'", db))
        {
            q.Parameters.AddWithValue("@n", name);
            comment = await q.ExecuteScalarAsync() as string;
        }
        if (comment == null) throw new TSqlException(2812, $"Could not find stored procedure '{proc}'.");
        bool procNoCount = string.Equals(comment, "SET NOCOUNT ON", StringComparison.OrdinalIgnoreCase);
        var cmd = new MySqlCommand { Connection = db };
        var args = new List<string>();
        var used = new HashSet<RpcParam>();
        for (int i = 0; i < formal.Count; i++)
        {
            var f = formal[i];
            var given = pars.FirstOrDefault(p => !string.IsNullOrEmpty(p.Name) && TSql.SameParam(p.Name, f.name));
            if (given == null && pars.Count > i && string.IsNullOrEmpty(pars[i].Name)) given = pars[i];
            if (given != null) used.Add(given);
            if (f.mode == "IN") { args.Add("@p" + i); cmd.Parameters.AddWithValue("@p" + i, given == null ? DBNull.Value : TSql.ParamValue(given.Value, this)); }
            else args.Add($"@__out{i}"); // OUT / INOUT: no caller reads one back; a session variable takes it
        }
        var extra = pars.FirstOrDefault(p => !used.Contains(p) && !string.IsNullOrEmpty(p.Name));
        if (extra != null) throw new TSqlException(8145, $"{extra.Name} is not a parameter for procedure {proc}.");
        cmd.CommandText = $"CALL `{name}`({string.Join(", ", args)})";
        long affected;
        using (cmd)
        using (var r = await cmd.ExecuteReaderAsync())
        {
            do
            {
                if (r.FieldCount > 0) { long n = await WriteResultSet(r, w); w.Done(0xFF, (ushort)(TdsWriter.DoneMore | TdsWriter.DoneCount), 0xC1, n); }
            } while (await r.NextResultAsync());
            affected = r.RecordsAffected;
        }
        if (affected > 0 && !noCount && !procNoCount) w.Done(0xFF, (ushort)(TdsWriter.DoneMore | TdsWriter.DoneCount), 0xC5, affected);
        // The return status is always 0, whereas SQL Server sends the value of the procedure's
        // RETURN statement. Output parameter values are never sent back either.
        w.ReturnStatus(0);
        w.Done(0xFE, (ushort)(final ? 0 : TdsWriter.DoneMore), 0, 0);
    }
}

public sealed class TSqlException : Exception
{
    public int Number;
    public TSqlException(int number, string message) : base(message) { Number = number; }
}
