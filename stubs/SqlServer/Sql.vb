' Stand-in for Microsoft SQL Server: the SQL side. Each batch is split into statements, the T-SQL that this
' program sends is rewritten for SQLite (Microsoft.Data.Sqlite), and the results go back as TDS tokens.
' All sessions share one SQLite connection, one request at a time.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

''' <summary>
''' SqlSession keeps each connection's last identity, its FMTONLY and browse settings and its share
''' of the transaction count; TSql tokenizes, splits and rewrites the statements and types the
''' values read back.
''' </summary>
Public Class SqlSession
    Public Shared Db As SqliteConnection
    Public Shared ReadOnly Lock As New Object
    Private Shared TranDepth As Integer
    Private Shared ReadOnly Columns As New Dictionary(Of String, Dictionary(Of String, (Decl As String, Pk As Boolean)))(StringComparer.OrdinalIgnoreCase)

    Public LastIdentity As Long
    Private MyTran As Integer
    Private Browse As Boolean
    Private FmtOnly As Boolean

    Public Shared Sub Open(path As String, schemaFile As String)
        Dim isNew = Not IO.File.Exists(path)
        Db = New SqliteConnection("Data Source=" & path)
        Db.Open()
        ' Order is by code point with case folded, not CI_AS's linguistic order, so 'á' sorts
        ' after 'z'; trailing spaces are ignored as in SQL Server.
        Db.CreateCollation("CI", Function(a As String, b As String) String.Compare(a.TrimEnd(), b.TrimEnd(), StringComparison.OrdinalIgnoreCase))
        Db.CreateCollation("CS", Function(a As String, b As String) String.CompareOrdinal(a.TrimEnd(), b.TrimEnd()))
        Db.CreateFunction("GETDATE", Function() TSql.Canonical(DateTime.Now))
        Db.CreateFunction("LEN", Function(a As Object) If(a Is Nothing OrElse TypeOf a Is DBNull, CObj(DBNull.Value), CObj(CLng(a.ToString().TrimEnd().Length))))
        Db.CreateFunction("CONCAT", Function(args As Object()) String.Concat(args.Select(Function(x) If(x Is Nothing OrElse TypeOf x Is DBNull, "", TSql.Text(x)))), True)
        Db.CreateFunction("TSQL_DATE", Function(a As Object) TSql.ToDate(a, True))
        Db.CreateFunction("TSQL_DATETIME", Function(a As Object) TSql.ToDate(a, False))
        If isNew AndAlso schemaFile IsNot Nothing Then
            Dim s As New SqlSession
            For Each chunk In Regex.Split(IO.File.ReadAllText(schemaFile), "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                If chunk.Trim() = "" Then Continue For
                Dim w As New TdsWriter
                If Regex.IsMatch(chunk, "^\s*(--[^\n]*\n\s*)*CREATE\s+TABLE", RegexOptions.IgnoreCase) Then
                    Using c = Db.CreateCommand()
                        c.CommandText = TSql.CreateTable(chunk)
                        c.ExecuteNonQuery()
                    End Using
                Else
                    s.Run(chunk, New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase), w)
                    If s.LastError IsNot Nothing Then Throw New Exception(s.LastError)
                End If
            Next
        End If
        ' A value written to a date column is stored as that type, whatever text it came as; text columns keep the text.
        For Each table In Query("SELECT name FROM sqlite_master WHERE type='table' AND name NOT LIKE 'sqlite_%'")
            ' Text that ParseDate cannot read is stored as NULL here, where SQL Server rejects the
            ' write. Milliseconds also stay exact: .001 is kept, while a SQL Server datetime
            ' stores .000.
            For Each col In TableColumns(table).Where(Function(x) x.Value.Decl.ToUpperInvariant().Contains("DATE"))
                Dim fn = If(col.Value.Decl.ToUpperInvariant() = "DATE", "TSQL_DATE", "TSQL_DATETIME")
                For Each ev In {"INSERT", "UPDATE OF """ & col.Key & """"}
                    Exec("CREATE TRIGGER IF NOT EXISTS ""tsql_" & table & "_" & col.Key & "_" & ev.Split(" "c)(0) & """ AFTER " & ev & " ON """ & table & """ WHEN NEW.""" & col.Key &
                         """ IS NOT NULL BEGIN UPDATE """ & table & """ SET """ & col.Key & """ = " & fn & "(NEW.""" & col.Key & """) WHERE rowid = NEW.rowid; END")
                Next
            Next
        Next
    End Sub

    Private Shared Function Query(sql As String) As List(Of String)
        Dim r As New List(Of String)
        Using c = Db.CreateCommand()
            c.CommandText = sql
            Using rd = c.ExecuteReader()
                While rd.Read() : r.Add(rd.GetString(0)) : End While
            End Using
        End Using
        Return r
    End Function

    Public LastError As String

    Public Sub Reset()
        SyncLock Lock
            If MyTran > 0 Then Rollback()
            Browse = False : FmtOnly = False
        End SyncLock
    End Sub

    Private Shared Sub Exec(sql As String)
        Using c = Db.CreateCommand()
            c.CommandText = sql
            c.ExecuteNonQuery()
        End Using
    End Sub

    Public Sub Begin()
        SyncLock Lock
            If TranDepth = 0 Then Exec("BEGIN")
            TranDepth += 1 : MyTran += 1
        End SyncLock
    End Sub

    Public Sub Commit()
        SyncLock Lock
            If TranDepth = 0 Then Throw New Exception("La solicitud COMMIT TRANSACTION no tiene BEGIN TRANSACTION correspondiente.")
            TranDepth -= 1 : MyTran = Math.Max(0, MyTran - 1)
            If TranDepth = 0 Then Exec("COMMIT")
        End SyncLock
    End Sub

    Public Sub Rollback()
        SyncLock Lock
            If TranDepth > 0 Then Exec("ROLLBACK")
            TranDepth = 0 : MyTran = 0
        End SyncLock
    End Sub

    Public Sub Run(sql As String, vars As Dictionary(Of String, Object), w As TdsWriter)
        SyncLock Lock
            LastError = Nothing
            Dim stmts = TSql.Split(TSql.Tokenize(sql))
            If stmts.Count = 0 Then w.Done(&HFD, 0, 0, 0) : Return
            For i = 0 To stmts.Count - 1
                Dim more = If(i < stmts.Count - 1, 1, 0)
                Try
                    Dim cmd = 0
                    Dim count As Long = -1
                    Dim r = One(stmts(i), vars, cmd, count)
                    If r IsNot Nothing Then w.Result(r, Browse, Not FmtOnly)
                    w.Done(&HFD, more Or If(count >= 0, &H10, 0), cmd, count)
                Catch ex As Exception
                    LastError = ex.Message
                    ' Only a UNIQUE failure gets SQL Server's number 2627; all others come back as
                    ' 50000. The rest of the batch is then skipped, even where SQL Server would
                    ' end only the failing statement.
                    Dim number = If(ex.Message.Contains("UNIQUE"), 2627, 50000)
                    w.Error(number, ex.Message)
                    w.Done(&HFD, 2, 0, 0)
                    Exit For
                End Try
            Next
        End SyncLock
    End Sub

    Private Function One(t As List(Of String), vars As Dictionary(Of String, Object), ByRef cmd As Integer, ByRef count As Long) As TdsResult
        Dim k = t(0).ToUpperInvariant()
        Select Case k
            Case "DECLARE"
                ' An initializer is ignored: DECLARE @n INT = 5 leaves @n NULL, where SQL Server
                ' sets it to 5.
                For Each m As Match In Regex.Matches(String.Join(" ", t.Skip(1)), "(@\w+)")
                    vars(m.Groups(1).Value) = DBNull.Value
                Next
                Return Nothing
            Case "SET"
                If t(1).StartsWith("@") Then
                    vars(t(1)) = Scalar(t.Skip(3).ToList(), vars)
                Else
                    ' Other options, SET NOCOUNT ON among them, are ignored, so row counts still
                    ' go out.
                    Dim opt = t(1).ToUpperInvariant()
                    Dim isOn = t.Count > 2 AndAlso t(2).ToUpperInvariant() = "ON"
                    If opt = "FMTONLY" Then FmtOnly = isOn
                    If opt = "NO_BROWSETABLE" Then Browse = isOn
                End If
                Return Nothing
            Case "BEGIN" : Begin() : Return Nothing
            Case "COMMIT" : Commit() : Return Nothing
            Case "ROLLBACK" : Rollback() : Return Nothing
            ' SQL Server's TRUNCATE also restarts the identity at its seed. This DELETE leaves the
            ' AUTOINCREMENT counter as it is, so numbering goes on from the highest value ever
            ' used.
            Case "TRUNCATE" : t = New List(Of String) From {"DELETE", "FROM", t(2)}
        End Select
        k = t(0).ToUpperInvariant()
        cmd = If(k = "SELECT", &HC1, If(k = "INSERT", &HC3, If(k = "DELETE", &HC4, If(k = "UPDATE", &HC5, 0))))
        If FmtOnly AndAlso k <> "SELECT" Then Return Nothing
        Using c = Command(t, vars)
            Using rd = c.ExecuteReader()
                If rd.FieldCount = 0 Then
                    count = If(cmd = 0, -1, rd.RecordsAffected)
                    If k = "INSERT" Then LastIdentity = Identity()
                    Return Nothing
                End If
                Dim r = ReadResult(rd, t)
                count = r.Rows.Count
                Return r
            End Using
        End Using
    End Function

    Private Shared Function Identity() As Long
        Using c = Db.CreateCommand()
            c.CommandText = "SELECT last_insert_rowid()"
            Return CLng(c.ExecuteScalar())
        End Using
    End Function

    Private Function Command(t As List(Of String), vars As Dictionary(Of String, Object)) As SqliteCommand
        Dim c = Db.CreateCommand()
        Dim asText As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        c.CommandText = TSql.Translate(t, LastIdentity, asText)
        For Each name In t.Where(Function(x) x.StartsWith("@") AndAlso Not x.StartsWith("@@")).Distinct(StringComparer.OrdinalIgnoreCase)
            If Not vars.ContainsKey(name) Then Throw New Exception("Debe declarar la variable escalar """ & name & """.")
            c.Parameters.AddWithValue(name, TSql.ToSqlite(vars(name), asText.Contains(name)))
        Next
        Return c
    End Function

    Private Function Scalar(t As List(Of String), vars As Dictionary(Of String, Object)) As Object
        Dim q = New List(Of String) From {"SELECT"}
        q.AddRange(t)
        Using c = Command(q, vars)
            Dim v = c.ExecuteScalar()
            Return If(v, DBNull.Value)
        End Using
    End Function

    Private Shared Function TableColumns(table As String) As Dictionary(Of String, (Decl As String, Pk As Boolean))
        If Not Columns.ContainsKey(table) Then
            Dim d As New Dictionary(Of String, (Decl As String, Pk As Boolean))(StringComparer.OrdinalIgnoreCase)
            Using c = Db.CreateCommand()
                c.CommandText = "SELECT name, type, pk FROM pragma_table_info(@t)"
                c.Parameters.AddWithValue("@t", table)
                Using rd = c.ExecuteReader()
                    While rd.Read()
                        d(rd.GetString(0)) = (rd.GetString(1), rd.GetInt64(2) > 0)
                    End While
                End Using
            End Using
            Columns(table) = d
        End If
        Return Columns(table)
    End Function

    Private Function ReadResult(rd As SqliteDataReader, t As List(Of String)) As TdsResult
        Dim r As New TdsResult
        Dim schema = rd.GetSchemaTable()
        Dim decls(rd.FieldCount - 1) As String
        ' SQL Server names a column as the select list spells it, SQLite as its table declares it.
        Dim lista = t.TakeWhile(Function(x) Not x.Equals("FROM", StringComparison.OrdinalIgnoreCase)).ToList()
        For i = 0 To rd.FieldCount - 1
            Dim nombre = rd.GetName(i)
            Dim col As New TdsColumn With {.Name = If(lista.FirstOrDefault(Function(x) x.Equals(nombre, StringComparison.OrdinalIgnoreCase)), nombre)}
            Dim baseTable = TryCast(schema.Rows(i)("BaseTableName"), String)
            Dim baseCol = TryCast(schema.Rows(i)("BaseColumnName"), String)
            If Not String.IsNullOrEmpty(baseTable) AndAlso Not String.IsNullOrEmpty(baseCol) Then
                Dim info = TableColumns(baseTable)
                If info.ContainsKey(baseCol) Then
                    decls(i) = info(baseCol).Decl
                    col.IsKey = info(baseCol).Pk
                    col.IsIdentity = col.IsKey AndAlso decls(i).ToUpperInvariant() = "INTEGER"
                    If r.Table Is Nothing Then r.Table = baseTable
                    If String.Equals(r.Table, baseTable, StringComparison.OrdinalIgnoreCase) Then col.TableNum = 1
                End If
            End If
            r.Columns.Add(col)
        Next
        While rd.Read()
            Dim row(rd.FieldCount - 1) As Object
            rd.GetValues(row)
            r.Rows.Add(row)
        End While
        For i = 0 To r.Columns.Count - 1
            TSql.SetKind(r.Columns(i), decls(i), r.Rows.Select(Function(x) x(i)))
            For Each row In r.Rows
                row(i) = TSql.Coerce(r.Columns(i), row(i))
            Next
        Next
        Return r
    End Function
End Class

Public Module TSql
    Public Const Fmt As String = "yyyy-MM-dd HH:mm:ss.fff"

    Public Function Canonical(d As DateTime) As String
        Return d.ToString(Fmt, CultureInfo.InvariantCulture)
    End Function

    Public Function Text(x As Object) As String
        If TypeOf x Is Double Then Return CDbl(x).ToString(CultureInfo.InvariantCulture)
        Return x.ToString()
    End Function

    Private ReadOnly TimePart As String = "(?:[ T](\d{1,2}):(\d{2})(?::(\d{2})(?:\.(\d{1,7}))?)?\s*(?:([aApP])\.?\s?[mM]\.?)?)?"
    ''' <summary>
    ''' For datetime under a dmy language such as Spanish, SQL Server reads 'yyyy-MM-dd' as year,
    ''' day, month; this pattern always reads year, month, day.
    ''' </summary>
    Private ReadOnly Ymd As New Regex("^(\d{4})[-/](\d{1,2})[-/](\d{1,2})" & TimePart & "$")
    Private ReadOnly Dmy As New Regex("^(\d{1,2})/(\d{1,2})/(\d{4})" & TimePart & "$")

    ''' <summary>Reads a date the way a Spanish login does: 'yyyy-MM-dd' and 'dd/MM/yyyy', with an optional time.</summary>
    Public Function ParseDate(s As String, ByRef d As DateTime) As Boolean
        s = s.Trim()
        Dim m = Ymd.Match(s)
        Dim y, mo, dd As Integer
        If m.Success Then
            y = m.Groups(1).Value : mo = m.Groups(2).Value : dd = m.Groups(3).Value
        Else
            m = Dmy.Match(s)
            If Not m.Success Then Return False
            dd = m.Groups(1).Value : mo = m.Groups(2).Value : y = m.Groups(3).Value
        End If
        If mo < 1 OrElse mo > 12 OrElse dd < 1 OrElse dd > DateTime.DaysInMonth(y, mo) Then Return False
        Dim h = If(m.Groups(4).Success, CInt(m.Groups(4).Value), 0)
        Dim ampm = m.Groups(8).Value.ToLowerInvariant()
        If ampm = "p" AndAlso h < 12 Then h += 12
        If ampm = "a" AndAlso h = 12 Then h = 0
        Dim frac = If(m.Groups(7).Success, Double.Parse("0." & m.Groups(7).Value, CultureInfo.InvariantCulture), 0)
        d = New DateTime(y, mo, dd, h, If(m.Groups(5).Success, CInt(m.Groups(5).Value), 0), If(m.Groups(6).Success, CInt(m.Groups(6).Value), 0)).AddMilliseconds(Math.Round(frac * 1000))
        Return True
    End Function

    Public Function ToDate(a As Object, dateOnly As Boolean) As Object
        Dim d As DateTime
        If a Is Nothing OrElse TypeOf a Is DBNull OrElse Not ParseDate(a.ToString(), d) Then Return DBNull.Value
        Return Canonical(If(dateOnly, d.Date, d))
    End Function

    ''' <summary>A .NET value as SQLite stores it: dates as canonical text, booleans as 0/1. Text being assigned stays as
    ''' written (a date column's trigger stores it as a date).</summary>
    Public Function ToSqlite(v As Object, Optional asText As Boolean = False) As Object
        If v Is Nothing Then Return DBNull.Value
        If TypeOf v Is DateTime Then Return Canonical(v)
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        If TypeOf v Is Decimal Then Return CDbl(v)
        If TypeOf v Is String AndAlso Not asText Then
            Dim d As DateTime
            If ParseDate(v, d) Then Return Canonical(d)
        End If
        Return v
    End Function

    Public Function Tokenize(sql As String) As List(Of String)
        Dim t As New List(Of String)
        Dim i = 0
        While i < sql.Length
            Dim ch = sql(i)
            If Char.IsWhiteSpace(ch) Then
                i += 1
            ElseIf ch = "-"c AndAlso i + 1 < sql.Length AndAlso sql(i + 1) = "-"c Then
                While i < sql.Length AndAlso sql(i) <> vbLf : i += 1 : End While
            ElseIf ch = "/"c AndAlso i + 1 < sql.Length AndAlso sql(i + 1) = "*"c Then
                Dim e = sql.IndexOf("*/", i + 2)
                i = If(e < 0, sql.Length, e + 2)
            ElseIf ch = "'"c OrElse ((ch = "N"c OrElse ch = "n"c) AndAlso i + 1 < sql.Length AndAlso sql(i + 1) = "'"c) Then
                Dim j = If(ch = "'"c, i + 1, i + 2)
                Dim sb As New Text.StringBuilder("'")
                While j < sql.Length
                    If sql(j) = "'"c Then
                        If j + 1 < sql.Length AndAlso sql(j + 1) = "'"c Then sb.Append("''") : j += 2 : Continue While
                        Exit While
                    End If
                    sb.Append(sql(j)) : j += 1
                End While
                t.Add(sb.Append("'").ToString())
                i = j + 1
            ElseIf ch = "["c Then
                Dim e = sql.IndexOf("]"c, i)
                t.Add("""" & sql.Substring(i + 1, e - i - 1) & """")
                i = e + 1
            ElseIf Char.IsDigit(ch) OrElse (ch = "."c AndAlso i + 1 < sql.Length AndAlso Char.IsDigit(sql(i + 1))) Then
                Dim j = i
                While j < sql.Length AndAlso (Char.IsDigit(sql(j)) OrElse sql(j) = "."c) : j += 1 : End While
                t.Add(sql.Substring(i, j - i)) : i = j
            ElseIf Char.IsLetter(ch) OrElse ch = "_"c OrElse ch = "@"c OrElse ch = "#"c Then
                Dim j = i + 1
                While j < sql.Length AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c OrElse sql(j) = "@"c OrElse sql(j) = "#"c OrElse sql(j) = "$"c) : j += 1 : End While
                t.Add(sql.Substring(i, j - i)) : i = j
            ElseIf i + 1 < sql.Length AndAlso {"<=", ">=", "<>", "!=", "||"}.Contains(sql.Substring(i, 2)) Then
                t.Add(sql.Substring(i, 2)) : i += 2
            Else
                t.Add(ch.ToString()) : i += 1
            End If
        End While
        Return t
    End Function

    Private ReadOnly Starters As String() = {"INSERT", "UPDATE", "DELETE", "DECLARE", "BEGIN", "COMMIT", "ROLLBACK", "TRUNCATE", "CREATE", "DROP", "ALTER"}

    ''' <summary>Splits a batch into statements: at ';' and where a new statement starts without one.</summary>
    Public Function Split(tokens As List(Of String)) As List(Of List(Of String))
        Dim all As New List(Of List(Of String))
        Dim cur As New List(Of String)
        Dim depth = 0, sawValues = False, sawSet = False
        For Each tok In tokens
            Dim u = tok.ToUpperInvariant()
            Dim first = If(cur.Count > 0, cur(0).ToUpperInvariant(), "")
            Dim brk = False
            If tok = ";" AndAlso depth = 0 Then
                If cur.Count > 0 Then all.Add(cur)
                cur = New List(Of String) : sawValues = False : sawSet = False
                Continue For
            End If
            If depth = 0 AndAlso cur.Count > 0 AndAlso first <> "CREATE" Then
                If Starters.Contains(u) Then
                    brk = Not (first = "BEGIN" AndAlso cur.Count = 1) AndAlso Not (u = "TRANSACTION")
                ElseIf u = "SELECT" Then
                    Dim prev = cur(cur.Count - 1).ToUpperInvariant()
                    brk = (first = "INSERT" AndAlso sawValues) OrElse (first <> "INSERT" AndAlso first <> "SELECT") OrElse
                          (first = "SELECT" AndAlso Not {"UNION", "ALL", "EXCEPT", "INTERSECT"}.Contains(prev))
                ElseIf u = "SET" Then
                    brk = Not (first = "UPDATE" AndAlso Not sawSet)
                End If
            End If
            If brk Then
                all.Add(cur) : cur = New List(Of String) : sawValues = False : sawSet = False
            End If
            If tok = "(" Then depth += 1
            If tok = ")" Then depth -= 1
            If depth = 0 AndAlso u = "VALUES" Then sawValues = True
            If depth = 0 AndAlso u = "SET" AndAlso cur.Count > 0 Then sawSet = True
            cur.Add(tok)
        Next
        If cur.Count > 0 Then all.Add(cur)
        Return all
    End Function

    ''' <summary>Rewrites one T-SQL statement as SQLite. Date-like text is made canonical where it is compared, and kept
    ''' as written where an INSERT's VALUES or an UPDATE's SET assigns it; the parameters found there go in asText.</summary>
    Public Function Translate(t As List(Of String), identity As Long, Optional asText As HashSet(Of String) = Nothing) As String
        Dim o As New List(Of String)
        Dim limits As New Dictionary(Of Integer, String)
        Dim depth = 0
        Dim i = 0
        Dim first = If(t.Count > 0, t(0).ToUpperInvariant(), "")
        Dim assigning = False
        While i < t.Count
            Dim tok = t(i)
            Dim u = tok.ToUpperInvariant()
            If depth = 0 AndAlso ((first = "INSERT" AndAlso u = "VALUES") OrElse (first = "UPDATE" AndAlso u = "SET")) Then assigning = True
            If u = "WHERE" OrElse u = "SELECT" Then assigning = False
            If assigning AndAlso asText IsNot Nothing AndAlso tok.StartsWith("@") Then asText.Add(tok)
            Dim nextTok = If(i + 1 < t.Count, t(i + 1), "")
            If (u = "DBO" OrElse u = """DBO""") AndAlso nextTok = "." Then
                i += 2 : Continue While
            ElseIf u = "TOP" AndAlso o.Count > 0 AndAlso {"SELECT", "DISTINCT"}.Contains(o(o.Count - 1).ToUpperInvariant()) Then
                If nextTok = "(" Then limits(depth) = t(i + 2) : i += 4 Else limits(depth) = nextTok : i += 2
                Continue While
            ElseIf u = "SCOPE_IDENTITY" OrElse u = "@@IDENTITY" Then
                o.Add(identity.ToString())
                i += If(nextTok = "(", 3, 1) : Continue While
            ElseIf u = "ISNULL" AndAlso nextTok = "(" Then
                ' ISNULL(a, b) is SQLite's IFNULL; SQLite reads a bare ISNULL as the postfix IS NULL.
                o.Add("IFNULL") : i += 1 : Continue While
            ElseIf u = "COLLATE" Then
                o.Add("COLLATE") : o.Add(If(nextTok.ToUpperInvariant().Contains("_CS_"), "CS", "CI"))
                i += 2 : Continue While
            ElseIf u = "CAST" AndAlso nextTok = "(" Then
                Dim d = 0, asAt = -1, e = i + 1
                For e = i + 1 To t.Count - 1
                    If t(e) = "(" Then d += 1
                    If t(e) = ")" Then d -= 1 : If d = 0 Then Exit For
                    If d = 1 AndAlso t(e).ToUpperInvariant() = "AS" Then asAt = e
                Next
                Dim inner = Translate(t.GetRange(i + 2, asAt - i - 2), identity)
                Dim ty = t(asAt + 1).ToUpperInvariant()
                ' DECIMAL, NUMERIC and MONEY casts become REAL, a binary float, so the exact
                ' decimal SQL Server returns comes out as a double.
                o.Add(If(ty = "DATE", "TSQL_DATE(" & inner & ")", If(ty.Contains("DATE"), "TSQL_DATETIME(" & inner & ")",
                      "CAST(" & inner & " AS " & If(ty.Contains("CHAR") OrElse ty.Contains("TEXT"), "TEXT", If(ty.Contains("INT") OrElse ty = "BIT", "INTEGER", "REAL")) & ")")))
                i = e + 1 : Continue While
            ElseIf tok.StartsWith("'") Then
                Dim inner = tok.Substring(1, tok.Length - 2)
                Dim d As DateTime
                ' The words 'true' and 'false' become 1 and 0 everywhere, even against or into a
                ' text column, where SQL Server keeps the word.
                If inner.Equals("true", StringComparison.OrdinalIgnoreCase) Then
                    tok = "1"
                ElseIf inner.Equals("false", StringComparison.OrdinalIgnoreCase) Then
                    tok = "0"
                ElseIf Not assigning AndAlso ParseDate(inner, d) Then
                    tok = "'" & Canonical(d) & "'"
                End If
            ElseIf tok = "(" Then
                depth += 1
            ElseIf tok = ")" Then
                If limits.ContainsKey(depth) Then o.Add("LIMIT " & limits(depth)) : limits.Remove(depth)
                depth -= 1
            End If
            o.Add(tok)
            i += 1
        End While
        If limits.ContainsKey(0) Then o.Add("LIMIT " & limits(0))
        Return String.Join(" ", o)
    End Function

    ''' <summary>CREATE TABLE in T-SQL as SQLite: IDENTITY keys become rowid keys, text compares as SQL Server's CI_AS.</summary>
    Public Function CreateTable(sql As String) As String
        ' The seed and increment are dropped: IDENTITY(100,5) numbers rows 1, 2, 3 here, not 100,
        ' 105, 110.
        sql = Regex.Replace(sql, "\bINT\s+IDENTITY\s*\(\s*\d+\s*,\s*\d+\s*\)\s*(NOT\s+NULL\s+)?PRIMARY\s+KEY", "INTEGER PRIMARY KEY AUTOINCREMENT", RegexOptions.IgnoreCase)
        sql = Regex.Replace(sql, "\b(N?VAR)?N?CHAR\s*\(\s*(\d+|MAX)\s*\)", "$0 COLLATE CI", RegexOptions.IgnoreCase)
        sql = Regex.Replace(sql, "\(\s*MAX\s*\)", "", RegexOptions.IgnoreCase)
        sql = Regex.Replace(sql, "\b(NON)?CLUSTERED\b", "", RegexOptions.IgnoreCase)
        sql = Regex.Replace(sql, "\bdbo\.", "", RegexOptions.IgnoreCase)
        Return Regex.Replace(sql, "DEFAULT\s*\(?\s*GETDATE\s*\(\s*\)\s*\)?", "DEFAULT (strftime('%Y-%m-%d %H:%M:%f','now','localtime'))", RegexOptions.IgnoreCase)
    End Function

    ''' <summary>
    ''' A DATE or TIME column goes back as datetime and MONEY as decimal(19,4), not as SQL Server's
    ''' own date, time and money types.
    ''' </summary>
    Public Sub SetKind(c As TdsColumn, decl As String, values As IEnumerable(Of Object))
        Dim d = If(decl, "").ToUpperInvariant()
        Dim m = Regex.Match(d, "\((\d+)\s*,\s*(\d+)\)")
        If d = "" Then
            Dim vs = values.Where(Function(v) v IsNot Nothing AndAlso Not TypeOf v Is DBNull).ToList()
            If vs.Count > 0 AndAlso vs.All(Function(v) TypeOf v Is Long) Then
                c.Kind = If(vs.All(Function(v) CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue), "int", "bigint")
            ElseIf vs.Count > 0 AndAlso vs.All(Function(v) TypeOf v Is Long OrElse TypeOf v Is Double) Then
                c.Kind = "float"
            ElseIf vs.Count > 0 AndAlso vs.All(Function(v) TypeOf v Is Byte()) Then
                c.Kind = "varbinary"
            Else
                c.Kind = "nvarchar"
            End If
        ElseIf d.Contains("BIGINT") Then : c.Kind = "bigint"
        ElseIf d.Contains("INT") Then : c.Kind = "int"
        ElseIf d.Contains("BIT") Then : c.Kind = "bit"
        ElseIf d.Contains("MONEY") Then : c.Kind = "decimal" : c.Precision = 19 : c.Scale = 4
        ElseIf d.Contains("DECIMAL") OrElse d.Contains("NUMERIC") Then
            c.Kind = "decimal"
            If m.Success Then c.Precision = m.Groups(1).Value : c.Scale = m.Groups(2).Value
        ElseIf d.Contains("FLOAT") OrElse d.Contains("REAL") OrElse d.Contains("DOUB") Then : c.Kind = "float"
        ElseIf d.Contains("DATE") OrElse d.Contains("TIME") Then : c.Kind = "datetime"
        ElseIf d.Contains("BINARY") OrElse d.Contains("IMAGE") OrElse d.Contains("BLOB") Then : c.Kind = "varbinary"
        Else : c.Kind = "nvarchar"
        End If
    End Sub

    ''' <summary>A stored value as the column's type; what cannot be read as that type is NULL.</summary>
    Public Function Coerce(c As TdsColumn, v As Object) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        Try
            Select Case c.Kind
                Case "int", "bigint"
                    If TypeOf v Is String Then
                        Dim n As Double
                        ' SQL Server stores '' written to an int column as 0.
                        If String.IsNullOrWhiteSpace(v) Then Return If(c.Kind = "int", CObj(0), CObj(0L))
                        If Not Double.TryParse(v, NumberStyles.Float, CultureInfo.InvariantCulture, n) Then Return DBNull.Value
                        v = n
                    End If
                    Return If(c.Kind = "int", CObj(CInt(Math.Round(CDbl(v)))), CObj(CLng(Math.Round(CDbl(v)))))
                Case "bit"
                    If TypeOf v Is String Then Return v.ToString().Trim().ToLowerInvariant() = "true" OrElse v.ToString().Trim() = "1"
                    Return CDbl(v) <> 0
                Case "float", "decimal"
                    Dim n As Double
                    ' As for int, SQL Server stores '' written to a float column as 0.
                    If c.Kind = "float" AndAlso TypeOf v Is String AndAlso String.IsNullOrWhiteSpace(v) Then Return 0.0
                    If TypeOf v Is String AndAlso Not Double.TryParse(v, NumberStyles.Float, CultureInfo.InvariantCulture, n) Then Return DBNull.Value
                    If TypeOf v Is String Then v = n
                    Return If(c.Kind = "float", CObj(CDbl(v)), CObj(CDec(v)))
                Case "datetime"
                    Dim d As DateTime
                    Return If(ParseDate(v.ToString(), d), CObj(d), DBNull.Value)
                Case "varbinary"
                    Return If(TypeOf v Is Byte(), v, System.Text.Encoding.UTF8.GetBytes(v.ToString()))
                Case Else
                    Return Text(v)
            End Select
        Catch ex As Exception
            Return DBNull.Value
        End Try
    End Function
End Module
