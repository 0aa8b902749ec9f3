' Stand-in for Microsoft SQL Server for this project (stubs/SqlServer).
' Tokenizes T-SQL, splits a batch into statements and rewrites each one as SQLite SQL.

Friend Enum TK
    Word
    Ident
    Str
    Num
    Var
    Op
    Raw
End Enum

Friend Class Tok
    Public K As TK
    Public T As String
    Sub New(kind As TK, text As String)
        K = kind : T = text
    End Sub
    Function W(ParamArray words() As String) As Boolean
        Return K = TK.Word AndAlso words.Any(Function(x) String.Equals(x, T, StringComparison.OrdinalIgnoreCase))
    End Function
    Function O(s As String) As Boolean
        Return K = TK.Op AndAlso T = s
    End Function
    ReadOnly Property IsName As Boolean
        Get
            Return K = TK.Ident OrElse (K = TK.Word AndAlso Not Tsql.Keywords.Contains(T))
        End Get
    End Property
End Class

''' <summary>One translated statement: what the session must do with it.</summary>
Friend Class Stmt
    Public Verb As String     ' SELECT INSERT UPDATE DELETE DDL USE CREATEDB ALTERDB DBCC NOOP
    Public Sql As String
    Public Args As New List(Of String)
    Public Dbs As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
    Public Sys As Boolean
    Public OutTypes As New Dictionary(Of Integer, String)   ' select-list position -> type of a CONVERT/CAST column
End Class

Friend Module Tsql
    Public Const NoName = "§noname"
    Public ReadOnly CI As StringComparer = StringComparer.OrdinalIgnoreCase
    Public ReadOnly Keywords As New HashSet(Of String)(
        ("SELECT DISTINCT ALL FROM WHERE AND OR NOT NULL IS LIKE IN BETWEEN EXISTS AS ON JOIN INNER LEFT RIGHT FULL OUTER CROSS " &
         "GROUP BY ORDER ASC DESC HAVING UNION EXCEPT INTERSECT INSERT INTO VALUES UPDATE SET DELETE CASE WHEN THEN ELSE END " &
         "ESCAPE DEFAULT CREATE TABLE VIEW INDEX UNIQUE DROP ALTER ADD COLUMN IF PRIMARY KEY CONSTRAINT REFERENCES FOREIGN CHECK " &
         "TOP PERCENT TIES WITH COLLATE CURRENT_TIMESTAMP").Split(" "c), CI)
    ' T-SQL function name -> SQLite function name
    Public ReadOnly Funcs As New Dictionary(Of String, String)(CI) From {
        {"LEFT", "tsql_left"}, {"RIGHT", "tsql_right"}, {"LEN", "tsql_len"}, {"ISNULL", "ifnull"}, {"SUBSTRING", "substr"},
        {"GETDATE", "tsql_getdate"}, {"DB_NAME", "tsql_db_name"}, {"DB_ID", "tsql_db_id"}, {"CHARINDEX", "tsql_charindex"},
        {"DATALENGTH", "tsql_datalength"}, {"COUNT", "count"}, {"SUM", "sum"}, {"MIN", "min"}, {"MAX", "max"}, {"AVG", "avg"},
        {"UPPER", "upper"}, {"LOWER", "lower"}, {"LTRIM", "ltrim"}, {"RTRIM", "rtrim"}, {"REPLACE", "replace"}, {"ABS", "abs"},
        {"ROUND", "round"}, {"COALESCE", "coalesce"}, {"NULLIF", "nullif"}, {"IIF", "iif"}}
    Private ReadOnly Starters As New HashSet(Of String)(
        "SELECT INSERT UPDATE DELETE CREATE ALTER DROP USE DBCC SET DECLARE EXEC EXECUTE TRUNCATE BEGIN COMMIT ROLLBACK PRINT".Split(" "c), CI)

    Function Err(number As Integer, msg As String) As TsqlError
        Return New TsqlError(number, msg)
    End Function

    Function Tokenize(sql As String) As List(Of Tok)
        Dim r As New List(Of Tok), i = 0, n = sql.Length
        While i < n
            Dim c = sql(i), nx = If(i + 1 < n, sql(i + 1), ChrW(0))
            If Char.IsWhiteSpace(c) Then
                i += 1
            ElseIf c = "-"c AndAlso nx = "-"c Then
                While i < n AndAlso sql(i) <> vbLf : i += 1 : End While
            ElseIf c = "/"c AndAlso nx = "*"c Then
                Dim e = sql.IndexOf("*/", i + 2)
                i = If(e < 0, n, e + 2)
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso nx = "'"c) Then
                If c <> "'"c Then i += 1
                Dim sb As New StringBuilder, j = i + 1
                Do
                    If j >= n Then Throw Err(105, $"Unclosed quotation mark after the character string '{sb}'.")
                    If sql(j) = "'"c Then
                        If j + 1 < n AndAlso sql(j + 1) = "'"c Then sb.Append("'"c) : j += 2 : Continue Do
                        Exit Do
                    End If
                    sb.Append(sql(j)) : j += 1
                Loop
                r.Add(New Tok(TK.Str, sb.ToString)) : i = j + 1
            ElseIf c = "["c OrElse c = """"c Then
                Dim close = If(c = "["c, "]"c, """"c), sb As New StringBuilder, j = i + 1
                Do
                    If j >= n Then Throw Err(105, $"Unclosed quotation mark after the character string '{sb}'.")
                    If sql(j) = close Then
                        If j + 1 < n AndAlso sql(j + 1) = close Then sb.Append(close) : j += 2 : Continue Do
                        Exit Do
                    End If
                    sb.Append(sql(j)) : j += 1
                Loop
                r.Add(New Tok(TK.Ident, sb.ToString)) : i = j + 1
            ElseIf c = "0"c AndAlso (nx = "x"c OrElse nx = "X"c) Then
                Dim j = i + 2
                While j < n AndAlso Uri.IsHexDigit(sql(j)) : j += 1 : End While
                Dim hex = sql.Substring(i + 2, j - i - 2)
                r.Add(New Tok(TK.Raw, "X'" & If(hex.Length Mod 2 = 1, "0", "") & hex & "'")) : i = j
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso Char.IsDigit(nx)) Then
                Dim j = i
                While j < n AndAlso (Char.IsDigit(sql(j)) OrElse sql(j) = "."c) : j += 1 : End While
                If j < n AndAlso (sql(j) = "e"c OrElse sql(j) = "E"c) Then
                    j += 1
                    If j < n AndAlso (sql(j) = "+"c OrElse sql(j) = "-"c) Then j += 1
                    While j < n AndAlso Char.IsDigit(sql(j)) : j += 1 : End While
                End If
                r.Add(New Tok(TK.Num, sql.Substring(i, j - i))) : i = j
            ElseIf c = "@"c OrElse Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c OrElse AscW(c) > 127 Then
                Dim j = i + 1
                While j < n AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse "_@#$".Contains(sql(j)) OrElse (AscW(sql(j)) > 127 AndAlso Not Char.IsWhiteSpace(sql(j))))
                    j += 1
                End While
                r.Add(New Tok(If(c = "@"c, TK.Var, TK.Word), sql.Substring(i, j - i))) : i = j
            Else
                Dim two = If(i + 1 < n, sql.Substring(i, 2), "")
                If {"<=", ">=", "<>", "!=", "!<", "!>"}.Contains(two) Then
                    r.Add(New Tok(TK.Op, two)) : i += 2
                Else
                    r.Add(New Tok(TK.Op, c.ToString)) : i += 1
                End If
            End If
        End While
        Return r
    End Function

    ''' <summary>Splits a batch into statements at ';' and at keywords that start a new statement.</summary>
    Function Split(toks As List(Of Tok)) As List(Of List(Of Tok))
        Dim all As New List(Of List(Of Tok)), cur As New List(Of Tok), depth = 0
        For Each t In toks
            If t.O("(") Then depth += 1
            If t.O(")") Then depth -= 1
            If depth = 0 AndAlso t.O(";") Then
                If cur.Count > 0 Then all.Add(cur)
                cur = New List(Of Tok) : Continue For
            End If
            If depth = 0 AndAlso cur.Count > 0 AndAlso t.K = TK.Word AndAlso Starters.Contains(t.T) Then
                Dim first = cur(0), prev = cur(cur.Count - 1)
                Dim cont = (t.W("SELECT") AndAlso (prev.W("UNION", "ALL", "EXCEPT", "INTERSECT", "AS") OrElse
                                                   (first.W("INSERT") AndAlso Not cur.Any(Function(x) x.W("SELECT", "VALUES"))))) OrElse
                           (t.W("SET") AndAlso (first.W("ALTER") OrElse (first.W("UPDATE") AndAlso Not cur.Skip(1).Any(Function(x) x.W("SET")))))
                If Not cont Then all.Add(cur) : cur = New List(Of Tok)
            End If
            cur.Add(t)
        Next
        If cur.Count > 0 Then all.Add(cur)
        Return all
    End Function

    Function Close(toks As List(Of Tok), open As Integer) As Integer
        Dim d = 0
        For i = open To toks.Count - 1
            If toks(i).O("(") Then d += 1
            If toks(i).O(")") Then d -= 1 : If d = 0 Then Return i
        Next
        Throw Err(102, "Incorrect syntax near ')'.")
    End Function

    ''' <summary>Ranges [from, to) of top-level items separated by commas, ending at a top-level stop word.</summary>
    Function Items(toks As List(Of Tok), from As Integer, upto As Integer, ParamArray stops() As String) As List(Of (A As Integer, B As Integer))
        Dim r As New List(Of (Integer, Integer)), d = 0, st = from, i = from
        While i < upto
            Dim t = toks(i)
            If t.O("(") Then d += 1
            If t.O(")") Then d -= 1
            If d = 0 AndAlso (t.O(",") OrElse t.W(stops)) Then
                r.Add((st, i)) : st = i + 1
                If Not t.O(",") Then Return r
            End If
            i += 1
        End While
        r.Add((st, upto))
        Return r
    End Function

    Function Q(name As String) As String
        Return "`" & name.Replace("`", "``") & "`"
    End Function

    Function Lit(s As String) As String
        Return "'" & s.Replace("'", "''") & "'"
    End Function

    ''' <summary>Reads a dotted name (a.b.c, db..t) starting at i; returns the parts and the index after it.</summary>
    Function Chain(toks As List(Of Tok), i As Integer, ByRef parts As List(Of String)) As Integer
        parts = New List(Of String)
        Do
            If i < toks.Count AndAlso toks(i).IsName Then
                parts.Add(toks(i).T) : i += 1
            ElseIf i < toks.Count AndAlso toks(i).O("*") AndAlso parts.Count > 0 Then
                parts.Add("*") : i += 1 : Return i
            Else
                parts.Add("")
            End If
            If i < toks.Count AndAlso toks(i).O(".") Then i += 1 Else Exit Do
        Loop
        Return i
    End Function

    ''' <summary>Type text as written in T-SQL (nvarchar ( max ) -> nvarchar(-1)).</summary>
    Function TypeText(toks As List(Of Tok), a As Integer, b As Integer) As String
        Dim sb As New StringBuilder
        For i = a To b - 1
            Dim t = toks(i)
            sb.Append(If(t.W("max"), "-1", t.T))
        Next
        Return sb.ToString.ToLowerInvariant
    End Function
End Module

''' <summary>Rewrites one T-SQL statement for SQLite, given the session's database and table column types.</summary>
Friend Class Translator
    Public CurrentDb As String
    Public Columns As Func(Of String, String, List(Of KeyValuePair(Of String, String)))   ' (db or Nothing, table) -> columns
    Private st As Stmt

    Function Translate(toks As List(Of Tok)) As Stmt
        st = New Stmt
        Dim v = toks(0).T.ToUpperInvariant, k2 = If(toks.Count > 1 AndAlso toks(1).K = TK.Word, toks(1).T.ToUpperInvariant, "")
        Select Case True
            Case v = "SELECT" : st.Verb = "SELECT" : SelectAliases(toks)
            Case v = "INSERT" : st.Verb = "INSERT" : toks = Insert(toks)
            Case v = "UPDATE" : st.Verb = "UPDATE" : toks = Update(toks)
            Case v = "DELETE"
                st.Verb = "DELETE"
                If Not toks(1).W("FROM") Then toks.Insert(1, New Tok(TK.Word, "FROM"))
            Case v = "USE" : Return Admin("USE", toks(1).T)
            Case v = "DBCC" AndAlso k2 = "SHRINKFILE"
                Dim a = Items(toks, 3, Close(toks, 2))
                Return Admin("DBCC", toks(a(0).A).T)
            Case v = "CREATE" AndAlso k2 = "DATABASE" : Return Admin("CREATEDB", toks(2).T)
            Case v = "ALTER" AndAlso k2 = "DATABASE" : Return AlterDatabase(toks)
            Case v = "CREATE" AndAlso k2 = "TABLE" : st.Verb = "DDL" : toks = CreateTable(toks)
            Case v = "CREATE" OrElse v = "DROP" : st.Verb = "DDL"
            ' SET options, BEGIN, COMMIT, ROLLBACK and PRINT are accepted and do nothing in this
            ' stub. SQL Server applies the option, opens or ends the transaction, or returns the
            ' message.
            Case v = "SET" OrElse v = "BEGIN" OrElse v = "COMMIT" OrElse v = "ROLLBACK" OrElse v = "PRINT"
                st.Verb = "NOOP" : Return st
            ' EXEC, DECLARE and TRUNCATE are still split off as statements, but they fail here
            ' with error 102. SQL Server runs them.
            Case Else : Throw Err(102, $"Incorrect syntax near '{toks(0).T}'.")
        End Select
        st.Sql = Emit(Rewrite(toks, 0, toks.Count))
        Return st
    End Function

    Private Function Admin(verb As String, ParamArray args() As String) As Stmt
        st.Verb = verb : st.Args.AddRange(args)
        Return st
    End Function

    Private Function AlterDatabase(toks As List(Of Tok)) As Stmt
        Dim db = toks(2).T
        If toks(3).W("MODIFY") AndAlso toks(4).W("FILE") Then
            Dim name = "", newName = ""
            For Each it In Items(toks, 6, Close(toks, 5))
                If toks(it.A).W("NAME") Then name = toks(it.A + 2).T
                If toks(it.A).W("NEWNAME") Then newName = toks(it.A + 2).T
            Next
            Return Admin("ALTERDB", db, "MODIFY", name, newName)
        End If
        If toks(3).W("SET") AndAlso toks.Count > 5 AndAlso toks(4).W("RECOVERY") Then Return Admin("ALTERDB", db, "RECOVERY", toks(5).T.ToUpperInvariant)
        Return Admin("ALTERDB", db, "OTHER")
    End Function

    ''' <summary>Names the outer select list as SQL Server does: a qualified column keeps its own name (so ORDER BY
    ''' resolves it to the list), an expression without alias gets an empty name.</summary>
    Private Sub SelectAliases(toks As List(Of Tok))
        Dim start = 1
        While start < toks.Count AndAlso toks(start).W("DISTINCT", "ALL") : start += 1 : End While
        If start + 1 < toks.Count AndAlso toks(start).W("TOP") Then
            start = If(toks(start + 1).O("("), Close(toks, start + 1), start + 1) + 1
            If start < toks.Count AndAlso toks(start).W("PERCENT") Then start += 1
            If start + 1 < toks.Count AndAlso toks(start).W("WITH") AndAlso toks(start + 1).W("TIES") Then start += 2
        End If
        Dim its = Items(toks, start, toks.Count, "FROM", "INTO", "WHERE", "GROUP", "ORDER", "UNION", "EXCEPT", "INTERSECT", "HAVING"), star = False
        For n = its.Count - 1 To 0 Step -1
            Dim it = its(n), parts As List(Of String) = Nothing
            If it.B <= it.A Then Continue For
            Dim last = toks(it.B - 1), prev = If(it.B - 2 >= it.A, toks(it.B - 2), Nothing)
            Dim aliased = prev IsNot Nothing AndAlso (last.IsName OrElse last.K = TK.Str) AndAlso
                          (prev.W("AS", "END") OrElse prev.O(")") OrElse prev.IsName OrElse prev.K = TK.Num OrElse prev.K = TK.Str)
            Dim exprEnd = If(aliased, it.B - If(prev.W("AS"), 2, 1), it.B)
            If toks(it.A).IsName AndAlso Chain(toks, it.A, parts) = it.B Then
                If parts.Count > 1 AndAlso parts.Last <> "*" Then toks.InsertRange(it.B, {New Tok(TK.Word, "AS"), New Tok(TK.Ident, parts.Last)})
                star = star OrElse parts.Last = "*"
            ElseIf Not aliased AndAlso Not last.O("*") Then
                toks.InsertRange(it.B, {New Tok(TK.Word, "AS"), New Tok(TK.Ident, NoName & n)})
            End If
            ' a CONVERT/CAST column has the type it converts to, whatever its values
            If toks(it.A).W("CONVERT", "TRY_CONVERT", "CAST") AndAlso it.A + 1 < exprEnd AndAlso toks(it.A + 1).O("(") AndAlso Close(toks, it.A + 1) = exprEnd - 1 Then
                Dim asAt = Enumerable.Range(it.A + 2, exprEnd - it.A - 3).LastOrDefault(Function(j) toks(j).W("AS"))
                st.OutTypes(n) = If(toks(it.A).W("CAST"), TypeText(toks, asAt + 1, exprEnd - 1), TypeText(toks, it.A + 2, Items(toks, it.A + 2, exprEnd - 1)(0).B))
            End If
        Next
        If star Then st.OutTypes.Clear()
    End Sub

    Private Function TargetColumns(toks As List(Of Tok), i As Integer, ByRef after As Integer) As List(Of KeyValuePair(Of String, String))
        Dim parts As List(Of String) = Nothing
        after = Chain(toks, i, parts)
        Dim db = If(parts.Count >= 3, parts(0), Nothing)
        If db IsNot Nothing AndAlso CI.Equals(db, CurrentDb) Then db = Nothing
        Return Columns(db, parts.Last)
    End Function

    Private Function TypeOfCol(cols As List(Of KeyValuePair(Of String, String)), name As String) As String
        If cols Is Nothing Then Return Nothing
        Dim t = cols.FirstOrDefault(Function(c) CI.Equals(c.Key, name)).Value
        If t Is Nothing OrElse SqlType.Parse(t).Cat = "T"c Then Return Nothing
        Return t
    End Function

    ''' <summary>Wraps toks[a, b) in tsql_conv('type', ...), so the value is stored as SQL Server would convert it.</summary>
    Private Sub Wrap(toks As List(Of Tok), a As Integer, b As Integer, type As String)
        If type Is Nothing OrElse a >= b Then Return
        toks.Insert(b, New Tok(TK.Raw, ")"))
        toks.Insert(a, New Tok(TK.Raw, "tsql_conv(" & Lit(type) & ","))
    End Sub

    Private Function Insert(toks As List(Of Tok)) As List(Of Tok)
        If Not toks(1).W("INTO") Then toks.Insert(1, New Tok(TK.Word, "INTO"))
        Dim i As Integer, cols = TargetColumns(toks, 2, i)
        Dim names As New List(Of String)
        If i < toks.Count AndAlso toks(i).O("(") Then
            Dim e = Close(toks, i)
            For Each it In Items(toks, i + 1, e)
                Dim p As List(Of String) = Nothing
                Chain(toks, it.A, p) : names.Add(p.Last)
            Next
            i = e + 1
        ElseIf cols IsNot Nothing Then
            names = cols.Select(Function(c) c.Key).ToList
        End If
        Dim groups As New List(Of List(Of (A As Integer, B As Integer)))
        If i < toks.Count AndAlso toks(i).W("VALUES") Then
            Dim j = i + 1
            While j < toks.Count AndAlso toks(j).O("(")
                Dim e = Close(toks, j)
                groups.Add(Items(toks, j + 1, e))
                j = e + 1
                If j < toks.Count AndAlso toks(j).O(",") Then j += 1
            End While
        ElseIf i < toks.Count AndAlso toks(i).W("SELECT") Then
            Dim j = i + 1
            While toks(j).W("DISTINCT", "ALL") : j += 1 : End While
            If toks(j).W("TOP") Then j = If(toks(j + 1).O("("), Close(toks, j + 1), j + 1) + 1
            Dim its = Items(toks, j, toks.Count, "FROM")
            For n = 0 To its.Count - 1
                Dim it = its(n)
                If it.B - it.A > 2 AndAlso toks(it.B - 2).W("AS") Then its(n) = (it.A, it.B - 2)
            Next
            groups.Add(its)
        End If
        ' wrap from the right so earlier indexes stay valid
        For g = groups.Count - 1 To 0 Step -1
            For n = Math.Min(groups(g).Count, names.Count) - 1 To 0 Step -1
                Wrap(toks, groups(g)(n).A, groups(g)(n).B, TypeOfCol(cols, names(n)))
            Next
        Next
        Return toks
    End Function

    Private Function Update(toks As List(Of Tok)) As List(Of Tok)
        Dim i As Integer, cols = TargetColumns(toks, 1, i)
        If i >= toks.Count OrElse Not toks(i).W("SET") Then Throw Err(102, "Incorrect syntax near the keyword 'UPDATE'.")
        Dim its = Items(toks, i + 1, toks.Count, "FROM", "WHERE")
        For n = its.Count - 1 To 0 Step -1
            Dim it = its(n), eq = -1
            For j = it.A To it.B - 1
                If toks(j).O("=") Then eq = j : Exit For
            Next
            If eq < 0 OrElse Not toks(it.A).IsName Then Throw Err(102, $"Incorrect syntax near '{toks(it.A).T}'.")
            Dim p As List(Of String) = Nothing
            Chain(toks, it.A, p)
            Wrap(toks, eq + 1, it.B, TypeOfCol(cols, p.Last))
            toks.RemoveRange(it.A, eq - it.A)
            toks.Insert(it.A, New Tok(TK.Ident, p.Last))
        Next
        Return toks
    End Function

    Private Function CreateTable(toks As List(Of Tok)) As List(Of Tok)
        Dim i = Chain(toks, 2, Nothing)
        Dim e = Close(toks, i)
        Dim defs = Items(toks, i + 1, e)
        ' an IDENTITY column becomes SQLite's INTEGER PRIMARY KEY; other primary keys turn into UNIQUE
        Dim identity = defs.Any(Function(d) toks.Skip(d.A).Take(d.B - d.A).Any(Function(t) t.W("IDENTITY")))
        Dim outDefs As New List(Of String)
        For Each d In defs
            If toks(d.A).W("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK") Then
                outDefs.Add(Emit(Rewrite(Constraint(toks, d.A, d.B, identity), 0, Nothing)))
            Else
                outDefs.Add(ColumnDef(toks, d.A, d.B, identity))
            End If
        Next
        Return toks.Take(i).Concat({New Tok(TK.Raw, "(" & String.Join(", ", outDefs) & ")")}).ToList
    End Function

    Private Function Constraint(toks As List(Of Tok), a As Integer, b As Integer, identity As Boolean) As List(Of Tok)
        Dim r As New List(Of Tok), i = a
        While i < b
            Dim t = toks(i)
            ' Clustering keywords, index WITH options and an ON filegroup are removed from table
            ' constraints here. SQL Server applies them.
            If t.W("CLUSTERED", "NONCLUSTERED") Then
                i += 1
            ElseIf t.W("WITH") AndAlso i + 1 < b AndAlso toks(i + 1).O("(") Then
                i = Close(toks, i + 1) + 1
            ElseIf t.W("ON") AndAlso Not r.Any(Function(x) x.W("REFERENCES")) Then
                i += 2
            ElseIf t.W("PRIMARY") AndAlso identity Then
                r.Add(New Tok(TK.Word, "UNIQUE")) : i += 2
            Else
                r.Add(t) : i += 1
            End If
        End While
        Return r
    End Function

    Private Function ColumnDef(toks As List(Of Tok), a As Integer, b As Integer, identity As Boolean) As String
        Dim name = toks(a).T, i = a + 1, te = i + 1
        If te < b AndAlso toks(te).O("(") Then te = Close(toks, te) + 1
        Dim type = TypeText(toks, i, te)
        Dim ty = SqlType.Parse(type), collate = If(ty.Cat = "T"c, " COLLATE TSQLCI", "")
        ' "decimal real(18,2)": REAL affinity keeps whole values REAL, so expressions over the column come back as decimal
        If ty.Cat = "D"c OrElse ty.Cat = "M"c Then type = ty.Name & " real" & type.Substring(ty.Name.Length)
        Dim rest As New List(Of Tok), isIdentity = False
        i = te
        While i < b
            Dim t = toks(i)
            If t.W("IDENTITY") Then
                isIdentity = True
                i += If(i + 1 < b AndAlso toks(i + 1).O("("), Close(toks, i + 1) - i + 1, 1)
            ElseIf t.W("COLLATE") Then
                collate = If(toks(i + 1).T.ToUpperInvariant.Contains("_CS") OrElse toks(i + 1).T.ToUpperInvariant.Contains("_BIN"), " COLLATE BINARY", " COLLATE TSQLCI")
                i += 2
            ElseIf t.W("CLUSTERED", "NONCLUSTERED", "ROWGUIDCOL", "SPARSE") Then
                i += 1
            ElseIf t.W("PRIMARY") AndAlso (isIdentity OrElse identity) Then
                If Not isIdentity Then rest.Add(New Tok(TK.Word, "UNIQUE"))
                i += 2
            Else
                rest.Add(t) : i += 1
            End If
        End While
        If isIdentity Then Return Q(name) & " INTEGER PRIMARY KEY AUTOINCREMENT " & Emit(Rewrite(rest, 0, Nothing))
        Return Q(name) & " " & type & collate & " " & Emit(Rewrite(rest, 0, Nothing))
    End Function

    ''' <summary>Structural rewrites: names, functions, CONVERT/CAST, OPENROWSET, TOP, COLLATE. Returns new tokens.</summary>
    Private Function Rewrite(toks As List(Of Tok), a As Integer, b As Integer?) As List(Of Tok)
        Dim r As New List(Of Tok), i = a, upto = If(b, toks.Count)
        Dim limits As New Stack(Of (Depth As Integer, Expr As List(Of Tok))), depth = 0
        While i < upto
            Dim t = toks(i), nxt = If(i + 1 < upto, toks(i + 1), Nothing)
            Dim isCall = nxt IsNot Nothing AndAlso nxt.O("(")
            If t.K = TK.Word AndAlso isCall AndAlso t.W("CONVERT", "TRY_CONVERT", "CAST") Then
                Dim e = Close(toks, i + 1), its = Items(toks, i + 2, e)
                Dim fn = If(t.W("TRY_CONVERT"), "tsql_tryconvert(", "tsql_convert(")
                Dim typ As String, ea As Integer, eb As Integer
                If t.W("CAST") Then
                    Dim asAt = -1, d = 0
                    For j = i + 2 To e - 1
                        If toks(j).O("(") Then d += 1
                        If toks(j).O(")") Then d -= 1
                        If d = 0 AndAlso toks(j).W("AS") Then asAt = j
                    Next
                    If asAt < 0 Then Throw Err(102, "Incorrect syntax near 'CAST'.")
                    typ = TypeText(toks, asAt + 1, e) : ea = i + 2 : eb = asAt
                Else
                    typ = TypeText(toks, its(0).A, its(0).B) : ea = its(1).A : eb = its(1).B
                End If
                r.Add(New Tok(TK.Raw, fn & Lit(typ) & ","))
                r.AddRange(Rewrite(toks, ea, eb))
                r.Add(New Tok(TK.Raw, ")"))
                i = e + 1 : Continue While
            End If
            If t.W("OPENROWSET") AndAlso isCall Then
                Dim e = Close(toks, i + 1)
                Dim path = toks.Skip(i + 2).Take(e - i - 2).FirstOrDefault(Function(x) x.K = TK.Str)
                ' Only the BULK form is accepted, and anything after the path string has no effect
                ' on the generated SQL. SQL Server also supports provider connections and options
                ' such as SINGLE_CLOB.
                If path Is Nothing OrElse Not toks(i + 2).W("BULK") Then Throw Err(102, "Only OPENROWSET(BULK 'file', SINGLE_BLOB) is supported.")
                r.Add(New Tok(TK.Raw, "(SELECT tsql_bulk(" & Lit(path.T) & ") AS BulkColumn)"))
                i = e + 1 : Continue While
            End If
            If t.K = TK.Word AndAlso isCall AndAlso Funcs.ContainsKey(t.T) Then
                r.Add(New Tok(TK.Raw, Funcs(t.T))) : i += 1 : Continue While
            End If
            If t.W("SELECT") Then
                r.Add(t) : i += 1
                While i < upto AndAlso toks(i).W("DISTINCT", "ALL") : r.Add(toks(i)) : i += 1 : End While
                If i < upto AndAlso toks(i).W("TOP") Then
                    Dim ex As List(Of Tok)
                    If toks(i + 1).O("(") Then
                        Dim e = Close(toks, i + 1)
                        ex = Rewrite(toks, i + 2, e) : i = e + 1
                    Else
                        ex = New List(Of Tok) From {toks(i + 1)} : i += 2
                    End If
                    If i < upto AndAlso toks(i).W("PERCENT") Then
                        ' Here any TOP percentage other than the literal 100 is rejected. SQL
                        ' Server accepts any percentage from 0 to 100.
                        If Emit(ex) <> "100" Then Throw Err(102, "TOP n PERCENT is supported only for 100 PERCENT.")
                        ex = Nothing : i += 1
                    End If
                    ' WITH TIES is discarded, so rows tied with the last returned row are cut off
                    ' at the limit. SQL Server returns every tied row.
                    If i + 1 < upto AndAlso toks(i).W("WITH") AndAlso toks(i + 1).W("TIES") Then i += 2
                    If ex IsNot Nothing Then limits.Push((depth, ex))
                End If
                Continue While
            End If
            If t.O(")") Then
                While limits.Count > 0 AndAlso limits.Peek.Depth = depth
                    r.Add(New Tok(TK.Raw, "LIMIT")) : r.AddRange(limits.Pop.Expr)
                End While
                depth -= 1
            End If
            If t.O("(") Then depth += 1
            If t.W("COLLATE") AndAlso nxt IsNot Nothing Then
                Dim u = nxt.T.ToUpperInvariant
                r.Add(New Tok(TK.Raw, If(u.Contains("_CS") OrElse u.Contains("_BIN"), "COLLATE BINARY", "COLLATE TSQLCI")))
                i += 2 : Continue While
            End If
            ' Table hints that start with NOLOCK, ROWLOCK, UPDLOCK, HOLDLOCK or READPAST are
            ' dropped, so they change no locking here. SQL Server applies them.
            If t.W("WITH") AndAlso isCall AndAlso i + 2 < upto AndAlso toks(i + 2).W("NOLOCK", "ROWLOCK", "UPDLOCK", "HOLDLOCK", "READPAST") Then
                i = Close(toks, i + 1) + 1 : Continue While
            End If
            If t.IsName Then
                Dim parts As List(Of String) = Nothing, e = Chain(toks, i, parts)
                r.Add(New Tok(TK.Raw, Name(parts))) : i = e : Continue While
            End If
            r.Add(t) : i += 1
        End While
        While limits.Count > 0
            r.Add(New Tok(TK.Raw, "LIMIT")) : r.AddRange(limits.Pop.Expr)
        End While
        Return r
    End Function

    ''' <summary>A dotted T-SQL name as SQLite text: dbo dropped, another database as an attached schema, sys views as temp tables.</summary>
    Private Function Name(parts As List(Of String)) As String
        Dim sysAt = parts.FindIndex(Function(p) CI.Equals(p, "sys"))
        If sysAt >= 0 AndAlso sysAt <= 1 AndAlso sysAt = parts.Count - 2 Then
            st.Sys = True
            Return "temp." & Q("sys_" & parts.Last.ToLowerInvariant)
        End If
        Dim dboAt = parts.FindIndex(Function(p) p = "" OrElse CI.Equals(p, "dbo"))
        Dim db As String = Nothing
        If dboAt >= 0 AndAlso dboAt <= 1 AndAlso dboAt < parts.Count - 1 Then
            If dboAt = 1 Then db = parts(0)
            parts = parts.Skip(dboAt + 1).ToList
        End If
        Dim s = String.Join(".", parts.Select(Function(p) If(p = "*", p, Q(p))))
        If db IsNot Nothing AndAlso Not CI.Equals(db, CurrentDb) Then
            st.Dbs.Add(db) : s = Q(db) & "." & s
        End If
        Return s
    End Function

    Private Shared Function Emit(toks As List(Of Tok)) As String
        Dim sb As New StringBuilder
        For Each t In toks
            Dim s As String
            Select Case t.K
                Case TK.Str : s = Lit(t.T)
                Case TK.Ident : s = Q(t.T)
                Case TK.Word : s = If(Keywords.Contains(t.T), t.T.ToUpperInvariant, Q(t.T))
                Case Else : s = t.T
            End Select
            If sb.Length > 0 AndAlso Not t.O(".") AndAlso sb(sb.Length - 1) <> "."c Then sb.Append(" "c)
            sb.Append(s)
        Next
        Return sb.ToString
    End Function
End Class
