' Stand-in for Microsoft SQL Server for this project (stubs/SqlServer).
' The databases (one SQLite file each in the data folder) and the session that runs T-SQL on them for one connection.
Imports System.Text.RegularExpressions

Friend Class DbInfo
    Public Name, File, DataName, LogName, Recovery As String
    Public Id As Integer
End Class

''' <summary>What one statement gave: a result set and/or a row count, or a change of database.</summary>
Friend Class StmtResult
    Public Cmd As Integer            ' TDS DONE CurCmd: &HC1 SELECT, &HC3 INSERT, &HC4 DELETE, &HC5 UPDATE
    Public Columns As List(Of KeyValuePair(Of String, SqlType))
    Public Rows As List(Of Object())
    Public Count As Long = -1
    Public NewDb As String
End Class

Friend Module Server
    Public DataDir As String
    Public ReadOnly Gate As New Object
    Public DdlVersion As Integer
    Public Catalog As List(Of DbInfo)     ' cached; Nothing after a database is created or altered

    Function FileOf(name As String) As String
        Dim sb As New StringBuilder
        For Each c In name
            If c = "%"c OrElse AscW(c) < 32 OrElse "/\:*?""<>|".Contains(c) Then sb.Append("%" & AscW(c).ToString("X4")) Else sb.Append(c)
        Next
        Return Path.Combine(DataDir, sb.ToString & ".db")
    End Function

    Function Connect(file As String) As SqliteConnection
        Dim c As New SqliteConnection(New SqliteConnectionStringBuilder With {.DataSource = file, .Pooling = False}.ToString)
        c.Open()
        Return c
    End Function

    Sub Exec(c As SqliteConnection, sql As String, ParamArray args() As Object)
        Using cmd = c.CreateCommand()
            cmd.CommandText = sql
            For i = 0 To args.Length - 1 : cmd.Parameters.AddWithValue("@" & i, args(i)) : Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Sub SetMeta(file As String, key As String, value As Object)
        Using c = Connect(file)
            Exec(c, "CREATE TABLE IF NOT EXISTS __tsql_meta(k TEXT PRIMARY KEY, v TEXT)")
            Exec(c, "INSERT OR REPLACE INTO __tsql_meta VALUES(@0, @1)", key, value.ToString)
        End Using
    End Sub

    ''' <summary>The databases in the data folder, with their id and logical file names kept in each file's __tsql_meta.</summary>
    Function Databases() As List(Of DbInfo)
        If Catalog IsNot Nothing Then Return Catalog
        Dim list As New List(Of DbInfo)
        For Each f In Directory.GetFiles(DataDir, "*.db").OrderBy(Function(x) x, StringComparer.Ordinal)
            Dim name = Regex.Replace(Path.GetFileNameWithoutExtension(f), "%([0-9A-F]{4})", Function(m) ChrW(Convert.ToInt32(m.Groups(1).Value, 16)))
            Dim meta As New Dictionary(Of String, String)
            Using c = Connect(f)
                Exec(c, "CREATE TABLE IF NOT EXISTS __tsql_meta(k TEXT PRIMARY KEY, v TEXT)")
                Using cmd = c.CreateCommand()
                    cmd.CommandText = "SELECT k, v FROM __tsql_meta"
                    Using rd = cmd.ExecuteReader()
                        While rd.Read() : meta(rd.GetString(0)) = rd.GetString(1) : End While
                    End Using
                End Using
            End Using
            list.Add(New DbInfo With {.Name = name, .File = f, .Id = CInt(Val(meta.GetValueOrDefault("database_id", "0"))),
                     .DataName = meta.GetValueOrDefault("data_name", name), .LogName = meta.GetValueOrDefault("log_name", name & "_log"),
                     .Recovery = meta.GetValueOrDefault("recovery", "FULL")})
        Next
        For Each d In list.Where(Function(x) x.Id = 0)
            d.Id = Math.Max(4, list.Max(Function(x) x.Id)) + 1
            SetMeta(d.File, "database_id", d.Id)
        Next
        Catalog = list
        Return list
    End Function

    Function Find(name As String) As DbInfo
        Return Databases().FirstOrDefault(Function(d) CI.Equals(d.Name, name))
    End Function

    Sub CreateDatabase(name As String)
        If Find(name) IsNot Nothing OrElse CI.Equals(name, "master") Then Throw New TsqlError(1801, $"Database '{name}' already exists. Choose a different database name.")
        Dim id = Math.Max(4, Databases().Select(Function(d) d.Id).DefaultIfEmpty(0).Max) + 1
        Dim file = FileOf(name)
        Using c = Connect(file)
            Exec(c, "PRAGMA journal_mode=WAL")
        End Using
        SetMeta(file, "database_id", id)
        Catalog = Nothing
    End Sub

    Function Pages(file As String) As Long
        Return If(IO.File.Exists(file), (New FileInfo(file).Length + 8191) \ 8192, 0)
    End Function
End Module

Friend Class Session
    Public Conn As SqliteConnection
    Public Db As String = "master"
    Public LoginDb As String = "master"
    Private FuncError As TsqlError
    Private ReadOnly Attached As New HashSet(Of String)(CI)
    Private ReadOnly ColCache As New Dictionary(Of String, List(Of KeyValuePair(Of String, String)))(CI)
    Private CacheVersion As Integer = -1
    Private Shared ReadOnly LikeCache As New Concurrent.ConcurrentDictionary(Of String, Regex)

    Sub Use(name As String)
        Dim target = If(CI.Equals(name, "master"), "master", Find(name)?.Name)
        If target Is Nothing Then Throw New TsqlError(911, $"Database '{name}' does not exist. Make sure that the name is entered correctly.")
        If Conn IsNot Nothing AndAlso target = Db Then Return
        Conn?.Dispose()
        ' Master lives in a per-connection in-memory SQLite database. SQL Server persists master
        ' and shares it across all connections. Here, objects created in master belong to this
        ' session only and are lost when the session switches database or closes.
        Conn = Connect(If(target = "master", ":memory:", FileOf(target)))
        Register()
        Db = target : Attached.Clear() : ColCache.Clear()
    End Sub

    Sub Close()
        Conn?.Dispose() : Conn = Nothing
    End Sub

    ''' <summary>Runs a batch statement by statement, adding one result per statement. The first error stops the batch,
    ''' unless onError is given (the start-up script), which then hears of each error and the rest goes on.</summary>
    Sub Execute(sql As String, prms As Dictionary(Of String, Object), results As List(Of StmtResult), Optional onError As Action(Of TsqlError) = Nothing)
        ' One global lock makes the batches of all connections run one after another, whereas SQL
        ' Server runs sessions concurrently. Unlike SQL Server, where a statement-level error such
        ' as 2627 or 515 ends only that statement and the batch continues, any error here ends the
        ' rest of the batch.
        SyncLock Gate
            For Each toks In Split(Tokenize(sql))
                Try
                    Try
                        results.Add(Run(toks, prms))
                    Catch ex As Exception When Not TypeOf ex Is TsqlError
                        Throw New TsqlError(50000, ex.Message)
                    End Try
                Catch ex As TsqlError When onError IsNot Nothing
                    onError(ex)
                End Try
            Next
        End SyncLock
    End Sub

    Private Function Run(toks As List(Of Tok), prms As Dictionary(Of String, Object)) As StmtResult
        If CacheVersion <> DdlVersion Then ColCache.Clear() : CacheVersion = DdlVersion
        Dim st = New Translator With {.CurrentDb = Db, .Columns = AddressOf ColumnsOf}.Translate(toks)
        Dim r As New StmtResult
        Select Case st.Verb
            Case "NOOP" : Return r
            Case "USE" : Use(st.Args(0)) : r.NewDb = Db : Return r
            Case "CREATEDB" : CreateDatabase(st.Args(0)) : Return r
            Case "ALTERDB" : AlterDatabase(st.Args) : Return r
            Case "DBCC" : Return Shrink(st.Args(0))
        End Select
        For Each d In st.Dbs : Attach(d) : Next
        If st.Sys Then RefreshSys()
        FuncError = Nothing
        Try
            Using cmd = Conn.CreateCommand()
                cmd.CommandText = st.Sql
                If prms IsNot Nothing Then
                    For Each p In prms : cmd.Parameters.AddWithValue(p.Key, If(p.Value, DBNull.Value)) : Next
                End If
                If st.Verb = "SELECT" Then
                    Using rd = cmd.ExecuteReader()
                        ReadResult(rd, r, st.OutTypes)
                    End Using
                    r.Cmd = &HC1
                Else
                    Dim n = cmd.ExecuteNonQuery()
                    If st.Verb = "DDL" Then Threading.Interlocked.Increment(DdlVersion) : ColCache.Clear()
                    r.Cmd = If(st.Verb = "INSERT", &HC3, If(st.Verb = "UPDATE", &HC5, If(st.Verb = "DELETE", &HC4, 0)))
                    If r.Cmd <> 0 Then r.Count = n
                End If
            End Using
        Catch ex As SqliteException
            Throw If(FuncError, MapError(ex.Message))
        Catch ex As InvalidOperationException When ex.Message.StartsWith("Must add values")
            Throw New TsqlError(137, $"Must declare the scalar variable ""{ex.Message.Split(":"c).Last.Trim.TrimEnd("."c)}"".", 15)
        End Try
        Return r
    End Function

    Private Sub ReadResult(rd As SqliteDataReader, r As StmtResult, outTypes As Dictionary(Of Integer, String))
        Dim n = rd.FieldCount, types(n - 1) As SqlType
        Dim sch = rd.GetSchemaTable()
        For i = 0 To n - 1
            If outTypes.ContainsKey(i) Then types(i) = SqlType.Parse(outTypes(i)) : Continue For
            Dim row = sch.Rows(i), tbl = TryCast(row("BaseTableName"), String)
            If String.IsNullOrEmpty(tbl) Then Continue For
            Dim schema = TryCast(row("BaseCatalogName"), String)
            Dim cols = ColumnsOf(If(schema = "main", Nothing, schema), tbl)
            Dim t = cols?.FirstOrDefault(Function(c) CI.Equals(c.Key, CStr(row("BaseColumnName")))).Value
            If t IsNot Nothing Then types(i) = SqlType.Parse(t)
        Next
        r.Rows = New List(Of Object())
        While rd.Read()
            Dim vals(n - 1) As Object
            For i = 0 To n - 1 : vals(i) = If(rd.IsDBNull(i), Nothing, rd.GetValue(i)) : Next
            r.Rows.Add(vals)
        End While
        r.Columns = New List(Of KeyValuePair(Of String, SqlType))
        For i = 0 To n - 1
            Dim k = i, name = rd.GetName(i)
            Dim t = If(types(i), SqlType.Infer(r.Rows.Select(Function(x) x(k))))
            r.Columns.Add(New KeyValuePair(Of String, SqlType)(If(name.StartsWith(NoName), "", name), t))
            For Each row In r.Rows : row(i) = t.ToClient(row(i)) : Next
        Next
        r.Count = r.Rows.Count
    End Sub

    Private Shared Function MapError(message As String) As TsqlError
        Dim m = Regex.Match(message, "^SQLite Error \d+: '(.*)'\.?$", RegexOptions.Singleline)
        Dim s = If(m.Success, m.Groups(1).Value, message)
        Dim rules = {
            ("^no such table: (?:\w+\.)?(.+)$", 208, "Invalid object name '{0}'."),
            ("^no such column: (?:.*\.)?(.+)$", 207, "Invalid column name '{0}'."),
            ("^table .+ has no column named (.+)$", 207, "Invalid column name '{0}'."),
            ("^ambiguous column name: (?:.*\.)?(.+)$", 209, "Ambiguous column name '{0}'."),
            ("^no such function: (.+)$", 195, "'{0}' is not a recognized built-in function name."),
            ("^near ""(.*)"": syntax error$", 102, "Incorrect syntax near '{0}'."),
            ("^(incomplete input)$", 102, "Incorrect syntax near the end of the statement."),
            ("^(?:UNIQUE|PRIMARY KEY) constraint failed: (\S+?)\.", 2627, "Violation of PRIMARY KEY or UNIQUE constraint. Cannot insert duplicate key in object 'dbo.{0}'."),
            ("^NOT NULL constraint failed: (.+)$", 515, "Cannot insert the value NULL into column '{0}'; column does not allow nulls."),
            ("^table (.+) already exists$", 2714, "There is already an object named '{0}' in the database."),
            ("^(.*values for \d+ columns|table .+ has \d+ columns but \d+ values were supplied)$", 213, "Column name or number of supplied values does not match table definition.")}
        For Each rule In rules
            Dim x = Regex.Match(s, rule.Item1)
            If x.Success Then Return New TsqlError(rule.Item2, String.Format(rule.Item3, x.Groups(1).Value.Trim("`"c, """"c)))
        Next
        Return New TsqlError(50000, s)
    End Function

    ''' <summary>Declared T-SQL types of a table's columns, in order; Nothing if there is no such table.</summary>
    Function ColumnsOf(db As String, table As String) As List(Of KeyValuePair(Of String, String))
        Dim key = If(db, "") & "|" & table, r As List(Of KeyValuePair(Of String, String)) = Nothing
        If ColCache.TryGetValue(key, r) Then Return r
        If db IsNot Nothing AndAlso Not CI.Equals(db, "temp") Then Attach(db)
        r = New List(Of KeyValuePair(Of String, String))
        Using cmd = Conn.CreateCommand()
            cmd.CommandText = "SELECT name, type FROM pragma_table_xinfo(@t, @s)"
            cmd.Parameters.AddWithValue("@t", table) : cmd.Parameters.AddWithValue("@s", If(db, "main"))
            Using rd = cmd.ExecuteReader()
                While rd.Read() : r.Add(New KeyValuePair(Of String, String)(rd.GetString(0), rd.GetString(1))) : End While
            End Using
        End Using
        If r.Count = 0 Then r = Nothing
        ColCache(key) = r
        Return r
    End Function

    Private Sub Attach(db As String)
        If Attached.Contains(db) Then Return
        Dim d = Find(db)
        If d Is Nothing Then Throw New TsqlError(911, $"Database '{db}' does not exist. Make sure that the name is entered correctly.")
        Exec(Conn, "ATTACH DATABASE @0 AS " & Q(db), d.File)
        Attached.Add(db)
    End Sub

    ''' <summary>Fills the temp tables that stand for sys.master_files, sys.database_files and sys.databases.</summary>
    Private Sub RefreshSys()
        Const files = "(database_id int, file_id int, type tinyint, type_desc nvarchar(60) COLLATE TSQLCI, name nvarchar(128) COLLATE TSQLCI, " &
                      "physical_name nvarchar(260) COLLATE TSQLCI, state tinyint, state_desc nvarchar(60) COLLATE TSQLCI, size int, max_size int, growth int)"
        Exec(Conn, "CREATE TEMP TABLE IF NOT EXISTS sys_master_files" & files)
        Exec(Conn, "CREATE TEMP TABLE IF NOT EXISTS sys_database_files" & files)
        Exec(Conn, "CREATE TEMP TABLE IF NOT EXISTS sys_databases(name nvarchar(128) COLLATE TSQLCI, database_id int, state_desc nvarchar(60), recovery_model_desc nvarchar(60), collation_name nvarchar(128))")
        Exec(Conn, "DELETE FROM sys_master_files; DELETE FROM sys_database_files; DELETE FROM sys_databases")
        Const ins = "INSERT INTO {0} VALUES(@0, @1, @2, @3, @4, @5, 0, 'ONLINE', @6, -1, 8192)"
        ' Databases() lists only the files in the data folder. So sys.databases and
        ' sys.master_files get no rows for master, tempdb, model or msdb, which SQL Server always
        ' lists.
        For Each d In Databases()
            For Each tbl In If(CI.Equals(d.Name, Db), {"sys_master_files", "sys_database_files"}, {"sys_master_files"})
                Exec(Conn, String.Format(ins, tbl), d.Id, 1, 0, "ROWS", d.DataName, d.File, Pages(d.File))
                Exec(Conn, String.Format(ins, tbl), d.Id, 2, 1, "LOG", d.LogName, d.File & "-wal", Pages(d.File & "-wal"))
            Next
            Exec(Conn, "INSERT INTO sys_databases VALUES(@0, @1, 'ONLINE', @2, 'SQL_Latin1_General_CP1_CI_AS')", d.Name, d.Id, d.Recovery)
        Next
    End Sub

    Private Sub AlterDatabase(args As List(Of String))
        Dim d = Find(args(0))
        If d Is Nothing Then Throw New TsqlError(5011, $"User does not have permission to alter database '{args(0)}', the database does not exist, or the database is not in a state that allows access checks.", 14)
        If args(1) = "MODIFY" Then
            Dim key = If(CI.Equals(args(2), d.DataName), "data_name", If(CI.Equals(args(2), d.LogName), "log_name", Nothing))
            If key Is Nothing Then Throw New TsqlError(5041, $"MODIFY FILE failed. File '{args(2)}' does not exist.")
            Dim other = If(key = "data_name", d.LogName, d.DataName)
            If CI.Equals(args(3), other) Then Throw New TsqlError(1828, $"The logical file name ""{args(3)}"" is already in use. Choose a different name.")
            SetMeta(d.File, key, args(3))
        ElseIf args(1) = "RECOVERY" Then
            If Not {"SIMPLE", "FULL", "BULK_LOGGED"}.Contains(args(2)) Then Throw New TsqlError(102, $"Incorrect syntax near '{args(2)}'.", 15)
            ' The recovery model is only stored and shown in sys.databases. The SQLite file keeps
            ' its WAL journal either way, so SIMPLE does not make the log truncate on checkpoint
            ' as it does in SQL Server.
            SetMeta(d.File, "recovery", args(2))
        End If
        Catalog = Nothing
    End Sub

    ''' <summary>DBCC SHRINKFILE: the log file is checkpointed and truncated, the data file vacuumed.</summary>
    Private Function Shrink(name As String) As StmtResult
        ' In master, Find gives Nothing, so every DBCC SHRINKFILE there fails with 8985, whereas
        ' SQL Server can shrink master's own files.
        Dim d = Find(Db)
        Dim fileId = If(d Is Nothing, 0, If(CI.Equals(name, d.DataName) OrElse name = "1", 1, If(CI.Equals(name, d.LogName) OrElse name = "2", 2, 0)))
        If fileId = 0 Then Throw New TsqlError(8985, $"Could not locate file '{name}' for database '{Db}' in sys.database_files. The file either does not exist, or was dropped.")
        Exec(Conn, If(fileId = 2, "PRAGMA wal_checkpoint(TRUNCATE)", "VACUUM"))
        Dim size = Pages(If(fileId = 2, d.File & "-wal", d.File))
        Dim int = SqlType.Parse("int")
        ' MinimumSize is always 0, and UsedPages and EstimatedPages simply repeat the current
        ' size, where SQL Server reports values it measures for the file.
        Return New StmtResult With {
            .Columns = {"DbId", "FileId", "CurrentSize", "MinimumSize", "UsedPages", "EstimatedPages"}.Select(Function(c) New KeyValuePair(Of String, SqlType)(c, int)).ToList,
            .Rows = New List(Of Object()) From {New Object() {CLng(d.Id), CLng(fileId), size, 0L, size, size}}}
    End Function

    ' ---- functions that T-SQL has and SQLite lacks; registered on each connection ----

    Private Function Guard(f As Func(Of Object)) As Object
        Try
            Return f()
        Catch ex As TsqlError
            FuncError = ex : Throw
        End Try
    End Function

    Private Shared Function Text(v As Object) As String
        If TypeOf v Is Double Then Return CDbl(v).ToString("R", Globalization.CultureInfo.InvariantCulture)
        Return v.ToString
    End Function

    Private Sub Register()
        Dim c = Conn
        c.CreateCollation("TSQLCI", Function(a, b) String.Compare(a.TrimEnd(" "c), b.TrimEnd(" "c), StringComparison.OrdinalIgnoreCase))
        c.CreateFunction(Of Object, Object, Object)("like", Function(p, v) LikeMatch(v, p, Nothing), True)
        c.CreateFunction(Of Object, Object, Object, Object)("like", Function(p, v, e) LikeMatch(v, p, e), True)
        c.CreateFunction(Of Object, Object, Object)("tsql_left", Function(s, n) Guard(Function() Part(s, n, True, "left")), True)
        c.CreateFunction(Of Object, Object, Object)("tsql_right", Function(s, n) Guard(Function() Part(s, n, False, "right")), True)
        c.CreateFunction(Of Object, Object)("tsql_len", Function(s) If(s Is Nothing, Nothing, CObj(CLng(Text(s).TrimEnd(" "c).Length))), True)
        c.CreateFunction(Of Object, Object, Object)("tsql_charindex", Function(f, s) If(f Is Nothing OrElse s Is Nothing, Nothing, CObj(CLng(Text(s).IndexOf(Text(f), StringComparison.OrdinalIgnoreCase) + 1))), True)
        ' Strings always count two bytes per character as if nvarchar, and any other non-binary
        ' value counts 8. SQL Server gives one byte per character for varchar and the type's own
        ' size for the rest, for example 4 for int.
        c.CreateFunction(Of Object, Object)("tsql_datalength", Function(s) If(s Is Nothing, Nothing, CObj(CLng(If(TypeOf s Is Byte(), CType(s, Byte()).Length, If(TypeOf s Is String, CStr(s).Length * 2, 8))))), True)
        c.CreateFunction(Of Object)("tsql_getdate", Function() Date.Now.ToString("yyyy-MM-dd HH:mm:ss.fff"))
        c.CreateFunction(Of Object)("tsql_db_name", Function() Db)
        c.CreateFunction(Of Object, Object)("tsql_db_name", Function(id) If(id Is Nothing, Nothing, If(Val(Text(id)) = 1, "master", Databases().FirstOrDefault(Function(x) x.Id = Val(Text(id)))?.Name)))
        c.CreateFunction(Of Object)("tsql_db_id", Function() CObj(CLng(If(Find(Db)?.Id, 1))))
        c.CreateFunction(Of Object, Object)("tsql_db_id", Function(n) If(n Is Nothing, Nothing, If(CI.Equals(Text(n), "master"), 1L, CType(Find(Text(n))?.Id, Object))))
        c.CreateFunction(Of String, Object, Object)("tsql_conv", Function(t, v) Guard(Function() SqlType.Parse(t).Store(v)), True)
        c.CreateFunction(Of String, Object, Object)("tsql_tryconvert", Function(t, v) SqlType.Parse(t).Store(v, True), True)
        c.CreateFunction(Of String, Object, Object)("tsql_convert", Function(t, v) Guard(
            Function()
                Dim ty = SqlType.Parse(t), r = ty.Store(v)
                If ty.Cat = "T"c AndAlso ty.Size > 0 AndAlso r IsNot Nothing AndAlso CStr(r).Length > ty.Size Then r = CStr(r).Substring(0, ty.Size)
                Return r
            End Function), True)
        c.CreateFunction(Of String, Object)("tsql_bulk", Function(p) Guard(
            Function()
                Dim f = p.Replace("\"c, "/"c)
                If Not Path.IsPathRooted(f) Then f = Path.Combine(DataDir, f)
                If Not File.Exists(f) Then Throw New TsqlError(4860, $"Cannot bulk load. The file ""{p}"" does not exist or you don't have file access rights.")
                Return File.ReadAllBytes(f)
            End Function))
    End Sub

    Private Shared Function Part(s As Object, n As Object, left As Boolean, fn As String) As Object
        If s Is Nothing OrElse n Is Nothing Then Return Nothing
        Dim str = Text(s), k = CLng(Val(Text(n)))
        If k < 0 Then Throw New TsqlError(536, $"Invalid length parameter passed to the {fn} function.")
        k = Math.Min(k, str.Length)
        Return If(left, str.Substring(0, CInt(k)), str.Substring(str.Length - CInt(k)))
    End Function

    ''' <summary>T-SQL LIKE: % _ [set] [^set], without regard to letter case.</summary>
    Private Shared Function LikeMatch(value As Object, pattern As Object, esc As Object) As Object
        If value Is Nothing OrElse pattern Is Nothing Then Return Nothing
        Dim e = If(esc Is Nothing, "", Text(esc)), p = Text(pattern)
        Dim rx = LikeCache.GetOrAdd(e & ChrW(0) & p,
            Function(k)
                Dim sb As New StringBuilder("^"), i = 0
                While i < p.Length
                    Dim ch = p(i)
                    If e <> "" AndAlso ch = e(0) AndAlso i + 1 < p.Length Then
                        i += 1 : sb.Append(Regex.Escape(p(i).ToString))
                    ElseIf ch = "%"c Then
                        sb.Append(".*")
                    ElseIf ch = "_"c Then
                        sb.Append("."c)
                    ElseIf ch = "["c AndAlso p.IndexOf("]"c, i + 1) > i + 1 Then
                        Dim j = p.IndexOf("]"c, i + 1), body = p.Substring(i + 1, j - i - 1), neg = body.StartsWith("^")
                        If neg Then body = body.Substring(1)
                        sb.Append("[" & If(neg, "^", "") & body.Replace("\", "\\").Replace("[", "\[") & "]")
                        i = j
                    Else
                        sb.Append(Regex.Escape(ch.ToString))
                    End If
                    i += 1
                End While
                Return New Regex(sb.Append("$").ToString, RegexOptions.IgnoreCase Or RegexOptions.Singleline Or RegexOptions.CultureInvariant)
            End Function)
        Return If(rx.IsMatch(Text(value)), 1L, 0L)
    End Function
End Class
