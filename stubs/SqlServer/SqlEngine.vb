' Stand-in for SQL Server's query engine and catalog: runs the T-SQL the program sends on SQLite,
' one SQLite file per database (the .mdf path the database was created or attached with, or a file
' in the data folder), and a catalog file (catalog.sqlite) behind sysdatabases.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Public Class ColumnInfo
    Public Name As String
    Public TypeName As String = "nvarchar"
    Public IsMax As Boolean
    Public Precision As Integer = 18
    Public Scale As Integer
    Public Nullable As Boolean = True
    Public Identity As Boolean
    Public IsKey As Boolean
    Public BaseTable As String
    Public BaseColumn As String
End Class

Public Class StatementResult
    Public Columns As List(Of ColumnInfo)
    Public Rows As New List(Of Object())
    Public Count As Long = -1
    Public ErrorNumber As Integer
    Public ErrorMessage As String
    Public BrowseInfo As Boolean
End Class

Public Class SqlError
    Inherits Exception
    Public Number As Integer
    Public Sub New(n As Integer, msg As String)
        MyBase.New(msg)
        Number = n
    End Sub
End Class

Public Class SessionState
    Public Database As String = "master"
    Public FmtOnly As Boolean
    Public NoBrowseTable As Boolean
    Public Sub UseDatabase(name As String)
        Database = Engine.CanonicalName(name)
    End Sub
    Public Sub Close()
    End Sub
End Class

Public Class SqlEngine
    Public ReadOnly DataDir As String
    Private ReadOnly catalogFile As String
    Private ReadOnly gate As New Object
    Private Const Opts As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline
    Private Const NamePat As String = "(\[(?:[^\]]|\]\])+\]|[\w@#$]+)"

    Public Sub New(dir As String)
        DataDir = dir
        Directory.CreateDirectory(dir)
        catalogFile = Path.Combine(dir, "catalog.sqlite")
        If Not File.Exists(catalogFile) Then
            CatExec("CREATE TABLE sysdatabases (name TEXT, dbid INTEGER, filename TEXT, logname TEXT, physfile TEXT, cmptlevel INTEGER)")
            CatExec("CREATE TABLE sysprocedures (db TEXT, name TEXT, body TEXT)")
            Dim id As Integer = 1
            For Each n As String In {"master", "tempdb", "model", "msdb"}
                Dim f As String = Path.Combine(dir, n & ".mdf")
                CatExec("INSERT INTO sysdatabases VALUES (@n, @id, @f, @l, @f, 100)", "@n", n, "@id", id, "@f", f, "@l", Path.ChangeExtension(f, ".ldf"))
                id += 1
            Next
        End If
    End Sub

    ' ---- catalog ----
    Private Function CatConn() As SqliteConnection
        Dim c As New SqliteConnection("Data Source=" & catalogFile & ";Version=3;Pooling=False")
        c.Open()
        Return c
    End Function

    Private Sub CatExec(sql As String, ParamArray p As Object())
        Using c As SqliteConnection = CatConn(), cmd As New SqliteCommand(sql, c)
            For i As Integer = 0 To p.Length - 1 Step 2
                cmd.Parameters.AddWithValue(CStr(p(i)), p(i + 1))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Function CatRow(name As String) As Object()
        Using c As SqliteConnection = CatConn(), cmd As New SqliteCommand("SELECT name, dbid, filename, logname, physfile FROM sysdatabases WHERE name = @n COLLATE NOCASE", c)
            cmd.Parameters.AddWithValue("@n", name)
            Using r = cmd.ExecuteReader()
                If Not r.Read() Then Return Nothing
                Dim v(4) As Object
                r.GetValues(v)
                Return v
            End Using
        End Using
    End Function

    Public Function DatabaseExists(name As String) As Boolean
        SyncLock gate
            Return CatRow(name) IsNot Nothing
        End SyncLock
    End Function

    Public Function CanonicalName(name As String) As String
        Dim r = CatRow(name)
        Return If(r Is Nothing, name, CStr(r(0)))
    End Function

    Private Function NeedDb(name As String) As Object()
        Dim r = CatRow(name)
        If r Is Nothing Then Throw New SqlError(911, "Database '" & name & "' does not exist. Make sure that the name is entered correctly.")
        Return r
    End Function

    ' The file behind a FILENAME: the path itself when its folder exists here, else the data folder.
    Private Function Phys(fileName As String) As String
        Dim p As String = fileName.Replace("\", "/")
        If Path.IsPathRooted(p) AndAlso Directory.Exists(Path.GetDirectoryName(p)) Then Return p
        Return Path.Combine(DataDir, Path.GetFileName(p))
    End Function

    Private Function OpenDb(name As String) As SqliteConnection
        Dim row = CatRow(name)
        If row Is Nothing Then Throw New SqlError(4060, "Cannot open database """ & name & """ requested by the login. The login failed.")
        Dim c As New SqliteConnection("Data Source=" & CStr(row(4)) & ";Version=3;Pooling=False")
        c.Open()
        Dim db As String = CStr(row(0)).Replace("'", "''")
        Dim setup As String = "ATTACH DATABASE '" & catalogFile.Replace("'", "''") & "' AS syscat;" &
            "CREATE TEMP VIEW information_schema_tables AS SELECT '" & db & "' AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, name AS TABLE_NAME, CASE type WHEN 'view' THEN 'VIEW' ELSE 'BASE TABLE' END AS TABLE_TYPE FROM main.sqlite_master WHERE type IN ('table','view') AND name NOT LIKE 'sqlite_%';" &
            "CREATE TEMP VIEW information_schema_views AS SELECT '" & db & "' AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, name AS TABLE_NAME, sql AS VIEW_DEFINITION, 'NONE' AS CHECK_OPTION, 'NO' AS IS_UPDATABLE FROM main.sqlite_master WHERE type = 'view';" &
            "CREATE TEMP VIEW information_schema_columns AS SELECT '" & db & "' AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, m.name AS TABLE_NAME, p.name AS COLUMN_NAME, p.cid + 1 AS ORDINAL_POSITION, p.dflt_value AS COLUMN_DEFAULT, CASE p.""notnull"" WHEN 0 THEN 'YES' ELSE 'NO' END AS IS_NULLABLE, replace(lower(trim(substr(p.type, 1, instr(p.type || '(', '(') - 1))), 'integer', 'int') AS DATA_TYPE FROM main.sqlite_master m, pragma_table_info(m.name) p WHERE m.type IN ('table','view') AND m.name NOT LIKE 'sqlite_%' ORDER BY m.name, p.cid;"
        Using cmd As New SqliteCommand(setup, c)
            cmd.ExecuteNonQuery()
        End Using
        Return c
    End Function

    ' ---- entry points ----
    Public Function Execute(st As SessionState, sql As String, prms As Dictionary(Of String, Object)) As List(Of StatementResult)
        Dim results As New List(Of StatementResult)
        SyncLock gate
            Dim conn As SqliteConnection = Nothing
            Try
                If Regex.IsMatch(sql, "^(\s*--[^\n]*\n)*\s*CREATE\s+PROC", Opts) Then
                    Run(st, conn, sql.Trim, prms, results)
                Else
                    For Each s As String In Split(sql)
                        Run(st, conn, s, prms, results)
                    Next
                End If
            Catch ex As Exception
                results.Add(ToError(ex))
            Finally
                If conn IsNot Nothing Then conn.Dispose()
            End Try
        End SyncLock
        Return results
    End Function

    Public Function CallProcedure(st As SessionState, name As String, prms As List(Of KeyValuePair(Of String, Object))) As List(Of StatementResult)
        Dim results As New List(Of StatementResult)
        SyncLock gate
            Dim conn As SqliteConnection = Nothing
            Try
                Dim args As New List(Of Object)
                For Each p In prms
                    args.Add(p.Value)
                Next
                Procedure(st, conn, name, args, results)
            Catch ex As Exception
                results.Add(ToError(ex))
            Finally
                If conn IsNot Nothing Then conn.Dispose()
            End Try
        End SyncLock
        Return results
    End Function

    Private Shared Function ToError(ex As Exception) As StatementResult
        Dim r As New StatementResult
        If TypeOf ex Is SqlError Then
            r.ErrorNumber = CType(ex, SqlError).Number
            r.ErrorMessage = ex.Message
            Return r
        End If
        Dim m As String = ex.Message
        Dim x As Match
        r.ErrorNumber = 50000
        r.ErrorMessage = m
        x = Regex.Match(m, "UNIQUE constraint failed: (\w+)\.")
        If x.Success Then r.ErrorNumber = 2627 : r.ErrorMessage = "Violation of PRIMARY KEY constraint 'PK_" & x.Groups(1).Value & "'. Cannot insert duplicate key in object 'dbo." & x.Groups(1).Value & "'." : Return r
        x = Regex.Match(m, "no such table: (\S+)")
        If x.Success Then r.ErrorNumber = 208 : r.ErrorMessage = "Invalid object name '" & x.Groups(1).Value & "'." : Return r
        x = Regex.Match(m, "no such column: (\S+)")
        If x.Success Then r.ErrorNumber = 207 : r.ErrorMessage = "Invalid column name '" & x.Groups(1).Value & "'." : Return r
        x = Regex.Match(m, "NOT NULL constraint failed: (\w+)\.(\w+)")
        If x.Success Then r.ErrorNumber = 515 : r.ErrorMessage = "Cannot insert the value NULL into column '" & x.Groups(2).Value & "', table '" & x.Groups(1).Value & "'; column does not allow nulls. INSERT fails." : Return r
        x = Regex.Match(m, "table (\S+) already exists")
        If x.Success Then r.ErrorNumber = 2714 : r.ErrorMessage = "There is already an object named '" & x.Groups(1).Value.Trim(""""c) & "' in the database." : Return r
        x = Regex.Match(m, "near ""([^""]*)"": syntax error")
        If x.Success Then r.ErrorNumber = 102 : r.ErrorMessage = "Incorrect syntax near '" & x.Groups(1).Value & "'." : Return r
        Return r
    End Function

    ' ---- statement splitting and translation ----
    ' Splits a batch at top-level semicolons, before SET options written without one, and before
    ' a statement keyword that starts the next statement, as SQL Server reads a batch.
    Private Const Keywords As String = "(?<![\w@])(INSERT|UPDATE|DELETE|CREATE|DROP|ALTER|EXEC|EXECUTE|DECLARE|TRUNCATE|USE|SELECT)\b"
    Private Shared ReadOnly StatementStart As New Regex("^" & Keywords, RegexOptions.IgnoreCase)

    ' Whether the text rest, which starts with a statement keyword, continues the statement stmt:
    ' the one statement of an IF, ON DELETE/UPDATE, UNION ALL SELECT, ... AS SELECT, ELSE ...,
    ' ALTER TABLE t ALTER COLUMN / DROP COLUMN or CONSTRAINT, INSERT ... SELECT/EXEC.
    Private Shared Function Continues(stmt As String, rest As String) As Boolean
        Dim t As String = Regex.Replace(stmt.Trim.ToUpperInvariant, "'(?:[^']|'')*'", "''")
        Dim k As String = StatementStart.Match(rest).Value.ToUpperInvariant
        Do While Regex.IsMatch(t, "\([^()]*\)") : t = Regex.Replace(t, "\([^()]*\)", " ") : Loop
        If t.StartsWith("IF") Then
            Dim body As Match = Regex.Match(t, Keywords)
            If Not body.Success Then Return True
            t = t.Substring(body.Index)
        End If
        Dim last As String = Regex.Match(t, "(\w+)\s*$").Groups(1).Value
        If {"ON", "UNION", "ALL", "EXCEPT", "INTERSECT", "AS", "ELSE"}.Contains(last) Then Return True
        If t.StartsWith("ALTER") AndAlso Regex.IsMatch(rest, "^(ALTER\s+COLUMN|DROP\s+(COLUMN|CONSTRAINT))\b", RegexOptions.IgnoreCase) Then Return True
        Return t.StartsWith("INSERT") AndAlso (k = "SELECT" OrElse k.StartsWith("EXEC")) AndAlso Not Regex.IsMatch(t, "\bVALUES\b")
    End Function

    Private Shared Function Split(sql As String) As List(Of String)
        Dim list As New List(Of String)
        Dim cur As New StringBuilder
        Dim depth As Integer = 0
        Dim i As Integer = 0
        While i < sql.Length
            Dim ch As Char = sql(i)
            If ch = "'"c OrElse ch = "["c OrElse ch = """"c Then
                Dim close As Char = If(ch = "["c, "]"c, ch)
                Dim j As Integer = i + 1
                While j < sql.Length
                    If sql(j) = close Then
                        If j + 1 < sql.Length AndAlso sql(j + 1) = close Then j += 2 : Continue While
                        Exit While
                    End If
                    j += 1
                End While
                cur.Append(sql, i, Math.Min(j, sql.Length - 1) - i + 1)
                i = j + 1
                Continue While
            End If
            If ch = "-"c AndAlso i + 1 < sql.Length AndAlso sql(i + 1) = "-"c Then
                While i < sql.Length AndAlso sql(i) <> vbLf : i += 1 : End While
                Continue While
            End If
            If ch = "("c Then depth += 1
            If ch = ")"c Then depth -= 1
            If ch = ";"c AndAlso depth = 0 Then
                list.Add(cur.ToString) : cur.Clear() : i += 1 : Continue While
            End If
            If depth = 0 AndAlso (i = 0 OrElse Not (Char.IsLetterOrDigit(sql(i - 1)) OrElse sql(i - 1) = "_"c)) AndAlso
               Regex.IsMatch(sql.Substring(i, Math.Min(30, sql.Length - i)), "^SET\s+(FMTONLY|NO_BROWSETABLE|NOCOUNT)\b", RegexOptions.IgnoreCase) AndAlso cur.ToString.Trim <> "" Then
                list.Add(cur.ToString) : cur.Clear()
            End If
            If depth = 0 AndAlso (i = 0 OrElse Not (Char.IsLetterOrDigit(sql(i - 1)) OrElse sql(i - 1) = "_"c OrElse sql(i - 1) = "@"c)) AndAlso
               StatementStart.IsMatch(sql.Substring(i, Math.Min(10, sql.Length - i))) AndAlso cur.ToString.Trim <> "" AndAlso Not Continues(cur.ToString, sql.Substring(i)) Then
                list.Add(cur.ToString) : cur.Clear()
            End If
            cur.Append(ch)
            i += 1
        End While
        list.Add(cur.ToString)
        Return list
    End Function

    ' Applies f to the parts of sql outside string literals and drops the N of N'...' literals.
    Private Shared Function OutsideStrings(sql As String, f As Func(Of String, String)) As String
        Dim sb As New StringBuilder
        Dim code As New StringBuilder
        Dim i As Integer = 0
        While i < sql.Length
            If sql(i) = "'"c Then
                Dim c As String = code.ToString
                If c.Length > 0 AndAlso (c.EndsWith("N") OrElse c.EndsWith("n")) AndAlso (c.Length = 1 OrElse Not (Char.IsLetterOrDigit(c(c.Length - 2)) OrElse c(c.Length - 2) = "_"c)) Then c = c.Substring(0, c.Length - 1)
                sb.Append(f(c)) : code.Clear()
                Dim j As Integer = i + 1
                While j < sql.Length
                    If sql(j) = "'"c Then
                        If j + 1 < sql.Length AndAlso sql(j + 1) = "'"c Then j += 2 : Continue While
                        Exit While
                    End If
                    j += 1
                End While
                sb.Append(sql, i, Math.Min(j, sql.Length - 1) - i + 1)
                i = j + 1
            Else
                code.Append(sql(i)) : i += 1
            End If
        End While
        sb.Append(f(code.ToString))
        Return sb.ToString
    End Function

    Private Shared Function Translate(sql As String) As String
        Dim limit As String = ""
        Dim s As String = OutsideStrings(sql, Function(c)
                                                  c = Regex.Replace(c, "\b(FROM|JOIN)\s+(master\s*\.\s*dbo\s*\.\s*|master\s*\.\s*\.\s*)?sysdatabases\b", "$1 syscat.sysdatabases", Opts)
                                                  c = Regex.Replace(c, "\binformation_schema\s*\.\s*(tables|columns|views)\b", "information_schema_$1", Opts)
                                                  c = Regex.Replace(c, "\bhas_dbaccess\s*\([^)]*\)", "1", Opts)
                                                  c = Regex.Replace(c, "(\[dbo\]|\bdbo)\s*\.\s*", "", Opts)
                                                  c = Regex.Replace(c, "\(\s*max\s*\)", "(-1)", Opts)
                                                  c = Regex.Replace(c, "\bint\s+IDENTITY\s*\(\s*\d+\s*,\s*\d+\s*\)", "INTEGER", Opts)
                                                  c = Regex.Replace(c, "\b(NON)?CLUSTERED\b", "", Opts)
                                                  c = Regex.Replace(c, "\bGETDATE\s*\(\s*\)", "datetime('now','localtime')", Opts)
                                                  c = Regex.Replace(c, "\bISNULL\s*\(", "IFNULL(", Opts)
                                                  c = Regex.Replace(c, "\bTRUNCATE\s+TABLE\b", "DELETE FROM", Opts)
                                                  Dim t = Regex.Match(c, "\bTOP\s*\(?\s*(\d+)\s*\)?", Opts)
                                                  If t.Success Then limit = " LIMIT " & t.Groups(1).Value : c = c.Remove(t.Index, t.Length)
                                                  Return c
                                              End Function)
        Return s & limit
    End Function

    Private Shared Function Unquote(n As String) As String
        n = n.Trim
        If n.StartsWith("[") AndAlso n.EndsWith("]") Then Return n.Substring(1, n.Length - 2).Replace("]]", "]")
        If n.StartsWith("""") AndAlso n.EndsWith("""") Then Return n.Substring(1, n.Length - 2)
        Return n
    End Function

    Private Shared Function Q(n As String) As String
        Return "[" & n.Replace("]", "]]") & "]"
    End Function

    ' ---- one statement ----
    Private Sub Run(st As SessionState, ByRef conn As SqliteConnection, stmt As String, prms As Dictionary(Of String, Object), results As List(Of StatementResult))
        Dim s As String = stmt.Trim
        If s = "" Then Return
        Dim m As Match

        m = Regex.Match(s, "^SET\s+(\w+)\s+(ON|OFF)\s*$", Opts)
        If m.Success Then
            If m.Groups(1).Value.ToUpperInvariant = "FMTONLY" Then st.FmtOnly = m.Groups(2).Value.ToUpperInvariant = "ON"
            If m.Groups(1).Value.ToUpperInvariant = "NO_BROWSETABLE" Then st.NoBrowseTable = m.Groups(2).Value.ToUpperInvariant = "ON"
            Return
        End If
        If Regex.IsMatch(s, "^SET\s", Opts) AndAlso Not Regex.IsMatch(s, "^SET\s+@", Opts) Then Return

        m = Regex.Match(s, "^IF\s+(NOT\s+)?EXISTS\s*\(", Opts)
        If m.Success Then
            Dim close As Integer = MatchParen(s, m.Length - 1)
            Dim cond As String = s.Substring(m.Length, close - m.Length)
            Dim probe As New List(Of StatementResult)
            Dim fmt As Boolean = st.FmtOnly
            st.FmtOnly = False
            Run(st, conn, cond, prms, probe)
            st.FmtOnly = fmt
            Dim found As Boolean = probe.Count > 0 AndAlso probe(0).Rows.Count > 0
            If found Xor m.Groups(1).Success Then Run(st, conn, s.Substring(close + 1), prms, results)
            Return
        End If
        m = Regex.Match(s, "^IF\s+OBJECT_ID\s*\(\s*N?'([^']+)'(?:\s*,\s*N?'(\w+)')?\s*\)\s+IS\s+(NOT\s+)?NULL\s+(.*)$", Opts)
        If m.Success Then
            Dim name As String = Unquote(Regex.Replace(m.Groups(1).Value, "^(\[?dbo\]?\.)", "", Opts))
            Dim exists As Boolean = ProcedureBody(st.Database, name) IsNot Nothing OrElse ObjectExists(Conn1(st, conn), name)
            If exists = m.Groups(3).Success Then Run(st, conn, m.Groups(4).Value, prms, results)
            Return
        End If

        m = Regex.Match(s, "^CREATE\s+DATABASE\s+" & NamePat & "(.*)$", Opts)
        If m.Success Then CreateDatabase(Unquote(m.Groups(1).Value), m.Groups(2).Value) : Return
        m = Regex.Match(s, "^DROP\s+DATABASE\s+" & NamePat & "\s*$", Opts)
        If m.Success Then DropDatabase(Unquote(m.Groups(1).Value)) : Return
        m = Regex.Match(s, "^ALTER\s+DATABASE\s+" & NamePat & "\s+(.*)$", Opts)
        If m.Success Then
            Dim db As String = CStr(NeedDb(Unquote(m.Groups(1).Value))(0))
            Dim lv = Regex.Match(m.Groups(2).Value, "^SET\s+COMPATIBILITY_LEVEL\s*=\s*(\d+)", Opts)
            If lv.Success Then CatExec("UPDATE sysdatabases SET cmptlevel = @l WHERE name = @n", "@l", CInt(lv.Groups(1).Value), "@n", db)
            Dim mn = Regex.Match(m.Groups(2).Value, "^MODIFY\s+NAME\s*=\s*" & NamePat, Opts)
            If mn.Success Then RenameDb(db, Unquote(mn.Groups(1).Value))
            Return
        End If
        m = Regex.Match(s, "^BACKUP\s+DATABASE\s+" & NamePat & "\s+TO\s+DISK\s*=\s*(N?'(?:[^']|'')*'|@\w+)", Opts)
        If m.Success Then
            Dim row = NeedDb(Unquote(m.Groups(1).Value))
            File.Copy(CStr(row(4)), Phys(CStr(ParseArgs(m.Groups(2).Value, prms)(0))), True)
            Return
        End If
        m = Regex.Match(s, "^RESTORE\s+DATABASE\s+" & NamePat & "\s+FROM\s+DISK\s*=\s*(N?'(?:[^']|'')*'|@\w+)", Opts)
        If m.Success Then
            Dim db As String = Unquote(m.Groups(1).Value)
            Dim disk As String = CStr(ParseArgs(m.Groups(2).Value, prms)(0))
            Dim src As String = Phys(disk)
            If Not File.Exists(src) Then Throw New SqlError(3201, "Cannot open backup device '" & disk & "'. Operating system error 2(The system cannot find the file specified.).")
            Dim row = CatRow(db)
            If row Is Nothing Then
                Dim f As String = Path.Combine(DataDir, db & "_Data.mdf")
                AddDb(db, f, Path.Combine(DataDir, db & "_log.ldf"), f)
                row = CatRow(db)
            End If
            File.Copy(src, CStr(row(4)), True)
            Return
        End If
        m = Regex.Match(s, "^DBCC\s+SHRINKDATABASE\s*\(\s*" & NamePat, Opts)
        If m.Success Then
            Dim db As String = Unquote(m.Groups(1).Value)
            Using c = OpenDb(CStr(NeedDb(db)(0))), cmd As New SqliteCommand("VACUUM", c)
                cmd.ExecuteNonQuery()
            End Using
            Return
        End If

        m = Regex.Match(s, "^(?:EXEC(?:UTE)?\s+)?(\w+)(\s+.*)?$", Opts)
        If m.Success AndAlso (Regex.IsMatch(s, "^EXEC", Opts) OrElse m.Groups(1).Value.StartsWith("sp_", StringComparison.OrdinalIgnoreCase)) Then
            Procedure(st, conn, m.Groups(1).Value, ParseArgs(m.Groups(2).Value, prms), results)
            Return
        End If

        m = Regex.Match(s, "^CREATE\s+PROC(?:EDURE)?\s+" & NamePat, Opts)
        If m.Success Then
            Dim name As String = Unquote(Regex.Replace(m.Groups(1).Value, "^(\[?dbo\]?\.)", "", Opts))
            If ProcedureBody(st.Database, name) IsNot Nothing Then Throw New SqlError(2714, "There is already an object named '" & name & "' in the database.")
            CatExec("INSERT INTO sysprocedures VALUES (@d, @n, @b)", "@d", st.Database, "@n", name, "@b", s)
            Return
        End If
        m = Regex.Match(s, "^DROP\s+PROC(?:EDURE)?\s+" & NamePat, Opts)
        If m.Success Then
            Dim name As String = Unquote(m.Groups(1).Value)
            If ProcedureBody(st.Database, name) Is Nothing Then Throw New SqlError(3701, "Cannot drop the procedure '" & name & "', because it does not exist or you do not have permission.")
            CatExec("DELETE FROM sysprocedures WHERE db = @d AND name = @n COLLATE NOCASE", "@d", st.Database, "@n", name)
            Return
        End If

        m = Regex.Match(s, "^ALTER\s+TABLE\s+" & NamePat & "\s+(.*)$", Opts)
        If m.Success AndAlso AlterTable(Conn1(st, conn), Unquote(m.Groups(1).Value), m.Groups(2).Value.Trim) Then Return

        Query(st, Conn1(st, conn), s, prms, results)
    End Sub

    Private Function Conn1(st As SessionState, ByRef conn As SqliteConnection) As SqliteConnection
        If conn Is Nothing Then conn = OpenDb(st.Database)
        Return conn
    End Function

    Private Shared Function MatchParen(s As String, open As Integer) As Integer
        Dim d As Integer = 0
        Dim inStr As Boolean = False
        For i As Integer = open To s.Length - 1
            If s(i) = "'"c Then inStr = Not inStr
            If inStr Then Continue For
            If s(i) = "("c Then d += 1
            If s(i) = ")"c Then d -= 1 : If d = 0 Then Return i
        Next
        Throw New SqlError(102, "Incorrect syntax near '('.")
    End Function

    Private Shared Function ObjectExists(c As SqliteConnection, name As String) As Boolean
        Using cmd As New SqliteCommand("SELECT count(*) FROM sqlite_master WHERE name = @n COLLATE NOCASE", c)
            cmd.Parameters.AddWithValue("@n", name)
            Return CLng(cmd.ExecuteScalar()) > 0
        End Using
    End Function

    ' ---- queries on SQLite ----
    Private Sub Query(st As SessionState, c As SqliteConnection, s As String, prms As Dictionary(Of String, Object), results As List(Of StatementResult))
        Dim isSelect As Boolean = Regex.IsMatch(s, "^\(?\s*SELECT\b", Opts)
        If st.FmtOnly AndAlso Not isSelect Then Return
        Dim sql As String = Translate(s)
        Using cmd As New SqliteCommand(sql, c)
            If prms IsNot Nothing Then
                For Each p In prms
                    If Regex.IsMatch(sql, Regex.Escape(p.Key) & "\b", RegexOptions.IgnoreCase) Then cmd.Parameters.AddWithValue(p.Key, p.Value)
                Next
            End If
            Dim res As New StatementResult
            Using r = cmd.ExecuteReader()
                If r.FieldCount > 0 Then
                    res.Columns = New List(Of ColumnInfo)
                    For i As Integer = 0 To r.FieldCount - 1
                        Dim ci As New ColumnInfo With {.Name = r.GetName(i)}
                        SetType(ci, r.GetDataTypeName(i))
                        res.Columns.Add(ci)
                    Next
                    While r.Read()
                        Dim row(r.FieldCount - 1) As Object
                        For i As Integer = 0 To r.FieldCount - 1
                            Try
                                row(i) = r.GetValue(i)
                            Catch
                                row(i) = r.GetString(i)
                            End Try
                        Next
                        res.Rows.Add(row)
                    End While
                    res.Count = res.Rows.Count
                    FixColumns(c, s, res, st.NoBrowseTable)
                    If st.FmtOnly Then res.Rows.Clear() : res.Count = -1
                ElseIf Regex.IsMatch(s, "^(INSERT|UPDATE|DELETE)\b", Opts) Then
                    res.Count = r.RecordsAffected
                End If
            End Using
            If res.Columns IsNot Nothing OrElse res.Count >= 0 Then results.Add(res)
        End Using
    End Sub

    Private Shared Sub SetType(ci As ColumnInfo, decl As String)
        Dim d As String = If(decl, "").ToLowerInvariant.Trim
        Dim m = Regex.Match(d, "^([a-z_ ]*?)\s*(?:\(\s*(-?\d+)\s*(?:,\s*(\d+))?\s*\))?$")
        Dim baseT As String = If(m.Success, m.Groups(1).Value.Trim, d)
        Dim n As Integer = If(m.Success AndAlso m.Groups(2).Success, CInt(m.Groups(2).Value), 0)
        Select Case baseT
            Case "int", "integer", "smallint", "tinyint" : ci.TypeName = "int"
            Case "bigint" : ci.TypeName = "bigint"
            Case "bit", "boolean" : ci.TypeName = "bit"
            Case "float", "real", "double" : ci.TypeName = "float"
            Case "datetime", "smalldatetime", "date", "datetime2" : ci.TypeName = "datetime"
            Case "decimal", "numeric"
                ci.TypeName = "decimal"
                ci.Precision = If(n > 0, n, 18)
                ci.Scale = If(m.Groups(3).Success, CInt(m.Groups(3).Value), 0)
            Case "money", "smallmoney" : ci.TypeName = "decimal" : ci.Precision = 19 : ci.Scale = 4
            Case "varbinary", "binary", "image", "timestamp", "blob" : ci.TypeName = "varbinary" : ci.IsMax = (n = -1 OrElse baseT = "image" OrElse baseT = "blob")
            Case "" : ci.TypeName = ""
            Case Else : ci.TypeName = "nvarchar" : ci.IsMax = (n = -1 OrElse n > 4000 OrElse baseT = "ntext" OrElse baseT = "text" OrElse baseT = "xml")
        End Select
    End Sub

    ' Settles each column's type from the values where SQLite gives none, converts the values,
    ' and adds nullability, identity, key and base-table facts for a plain one-table SELECT.
    Private Shared Sub FixColumns(c As SqliteConnection, s As String, res As StatementResult, browse As Boolean)
        For i As Integer = 0 To res.Columns.Count - 1
            Dim ci = res.Columns(i)
            If ci.TypeName = "" Then
                ci.TypeName = "nvarchar"
                For Each row In res.Rows
                    Dim v = row(i)
                    If TypeOf v Is Long OrElse TypeOf v Is Integer Then
                        ci.TypeName = If(ci.TypeName = "bigint" OrElse CLng(v) > Integer.MaxValue OrElse CLng(v) < Integer.MinValue, "bigint", "int")
                    ElseIf TypeOf v Is Double Then
                        ci.TypeName = "float"
                    ElseIf TypeOf v Is DateTime Then
                        ci.TypeName = "datetime"
                    ElseIf TypeOf v Is Byte() Then
                        ci.TypeName = "varbinary" : ci.IsMax = True
                    ElseIf TypeOf v Is String Then
                        ci.TypeName = "nvarchar"
                    Else
                        Continue For
                    End If
                    If ci.TypeName = "nvarchar" OrElse ci.TypeName = "varbinary" Then Exit For
                Next
            End If
            For Each row In res.Rows
                row(i) = Coerce(row(i), ci)
                If ci.TypeName = "nvarchar" AndAlso Not ci.IsMax AndAlso TypeOf row(i) Is String AndAlso CStr(row(i)).Length > 4000 Then ci.IsMax = True
            Next
        Next
        Dim m = Regex.Match(s, "^SELECT\s+(?:DISTINCT\s+)?.+?\s+FROM\s+" & NamePat & "\s*(WHERE\b.*|ORDER\b.*)?$", Opts)
        If Not m.Success OrElse Regex.IsMatch(s, "\bJOIN\b|\bGROUP\b", Opts) Then Return
        Dim table As String = Unquote(m.Groups(1).Value)
        If table.Contains(".") Then Return
        Dim info As New Dictionary(Of String, Object())(StringComparer.OrdinalIgnoreCase)
        Dim pkCount As Integer = 0
        Using cmd As New SqliteCommand("SELECT name, type, ""notnull"", pk FROM pragma_table_info(@t)", c)
            cmd.Parameters.AddWithValue("@t", table)
            Using r = cmd.ExecuteReader()
                While r.Read()
                    info(r.GetString(0)) = New Object() {r.GetString(1), r.GetInt64(2), r.GetInt64(3)}
                    If r.GetInt64(3) > 0 Then pkCount += 1
                End While
            End Using
        End Using
        If info.Count = 0 Then Return
        Using cmd As New SqliteCommand("SELECT name FROM sqlite_master WHERE name = @t COLLATE NOCASE", c)
            cmd.Parameters.AddWithValue("@t", table)
            table = CStr(cmd.ExecuteScalar())
        End Using
        res.BrowseInfo = browse
        For Each ci In res.Columns
            ci.BaseTable = table
            If info.ContainsKey(ci.Name) Then
                Dim f = info(ci.Name)
                ci.BaseColumn = ci.Name
                ci.Nullable = CLng(f(1)) = 0 AndAlso CLng(f(2)) = 0
                ci.IsKey = CLng(f(2)) > 0
                ci.Identity = pkCount = 1 AndAlso CLng(f(2)) > 0 AndAlso CStr(f(0)).ToUpperInvariant = "INTEGER"
            End If
        Next
    End Sub

    Private Shared Function Coerce(v As Object, ci As ColumnInfo) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        Try
            Select Case ci.TypeName
                Case "int" : Return Convert.ToInt32(v)
                Case "bigint" : Return Convert.ToInt64(v)
                Case "bit" : Return Convert.ToBoolean(If(TypeOf v Is String, CStr(v) = "1" OrElse CStr(v).ToLowerInvariant = "true", v))
                Case "float" : Return Convert.ToDouble(v, Globalization.CultureInfo.InvariantCulture)
                Case "datetime" : Return Convert.ToDateTime(v, Globalization.CultureInfo.InvariantCulture)
                Case "decimal" : Return Convert.ToDecimal(v, Globalization.CultureInfo.InvariantCulture)
                Case "varbinary" : Return v
                Case Else
                    If TypeOf v Is DateTime Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss")
                    If TypeOf v Is Byte() Then Return v
                    Return Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)
            End Select
        Catch
            Return DBNull.Value
        End Try
    End Function

    ' ---- procedures ----
    Private Shared Function ParseArgs(text As String, prms As Dictionary(Of String, Object)) As List(Of Object)
        Dim args As New List(Of Object)
        If text Is Nothing OrElse text.Trim = "" Then Return args
        For Each m As Match In Regex.Matches(text, "(?:@\w+\s*=\s*)?(N?'(?:[^']|'')*'|@\w+|[^,\s]+)", Opts)
            Dim v As String = m.Groups(1).Value
            If v.StartsWith("@") Then
                args.Add(If(prms IsNot Nothing AndAlso prms.ContainsKey(v), prms(v), DBNull.Value))
            ElseIf v.EndsWith("'") Then
                args.Add(v.Substring(v.IndexOf("'"c) + 1, v.Length - v.IndexOf("'"c) - 2).Replace("''", "'"))
            Else
                args.Add(v)
            End If
        Next
        Return args
    End Function

    Private Sub Procedure(st As SessionState, ByRef conn As SqliteConnection, name As String, args As List(Of Object), results As List(Of StatementResult))
        Dim a = Function(i As Integer) If(i < args.Count AndAlso Not TypeOf args(i) Is DBNull, CStr(args(i)), Nothing)
        Select Case name.ToLowerInvariant
            Case "sp_helpfile"
                Dim row = NeedDb(st.Database)
                Dim res As New StatementResult With {.Columns = New List(Of ColumnInfo)}
                For Each n As String In {"name", "fileid", "filename", "filegroup", "size", "maxsize", "growth", "usage"}
                    res.Columns.Add(New ColumnInfo With {.Name = n, .TypeName = If(n = "fileid", "int", "nvarchar")})
                Next
                Dim size As Long = If(File.Exists(CStr(row(4))), New FileInfo(CStr(row(4))).Length \ 1024, 0)
                res.Rows.Add(New Object() {CStr(row(0)) & "_Data", 1, CStr(row(2)), "PRIMARY", size & " KB", "Unlimited", "1024 KB", "data only"})
                res.Rows.Add(New Object() {CStr(row(0)) & "_log", 2, CStr(row(3)), DBNull.Value, "1024 KB", "2147483648 KB", "10%", "log only"})
                res.Count = 2
                results.Add(res)
            Case "sp_rename"
                Dim c = Conn1(st, conn)
                Dim obj As String = a(0), newName As String = a(1)
                Dim parts = Regex.Matches(obj, NamePat)
                If (a(2) IsNot Nothing AndAlso a(2).ToUpperInvariant = "COLUMN") OrElse parts.Count > 1 Then
                    Dim t As String = Unquote(parts(parts.Count - 2).Value), col As String = Unquote(parts(parts.Count - 1).Value)
                    If Not ColumnExists(c, t, col) Then Throw New SqlError(15248, "Either the parameter @objname is ambiguous or the claimed @objtype (COLUMN) is wrong.")
                    Exec(c, "ALTER TABLE " & Q(t) & " RENAME COLUMN " & Q(col) & " TO " & Q(newName))
                Else
                    If Not ObjectExists(c, Unquote(obj)) Then Throw New SqlError(15248, "Either the parameter @objname is ambiguous or the claimed @objtype (OBJECT) is wrong.")
                    Exec(c, "ALTER TABLE " & Q(Unquote(obj)) & " RENAME TO " & Q(newName))
                End If
            Case "sp_renamedb"
                RenameDb(CStr(NeedDb(a(0))(0)), a(1))
            Case "sp_attach_db"
                Dim f As String = a(1)
                If CatRow(a(0)) IsNot Nothing Then Throw New SqlError(1801, "Database '" & a(0) & "' already exists. Choose a different database name.")
                If f Is Nothing OrElse Not File.Exists(Phys(f)) Then Throw New SqlError(5120, "Unable to open the physical file """ & f & """. Operating system error 2: ""2(The system cannot find the file specified.)"".")
                AddDb(a(0), f, If(a(2), Path.ChangeExtension(f, ".ldf")), Phys(f))
            Case "sp_detach_db"
                Dim row = NeedDb(a(0))
                If CInt(row(1)) <= 4 Then Throw New SqlError(7940, "System databases master, model, msdb, and tempdb cannot be detached.")
                CatExec("DELETE FROM sysdatabases WHERE name = @n", "@n", CStr(row(0)))
                CatExec("DELETE FROM sysprocedures WHERE db = @n", "@n", CStr(row(0)))
            Case Else
                If ProcedureBody(st.Database, name) Is Nothing Then Throw New SqlError(2812, "Could not find stored procedure '" & name & "'.")
                If name.ToLowerInvariant = "generatescript" Then
                    Dim res As New StatementResult With {.Columns = New List(Of ColumnInfo) From {New ColumnInfo With {.Name = "Script", .IsMax = True}}}
                    res.Rows.Add(New Object() {TableScript(Conn1(st, conn), a(0))})
                    res.Count = 1
                    results.Add(res)
                End If
        End Select
    End Sub

    ' What the GenerateScript procedure returns: the CREATE TABLE script of one table (or a view's text).
    Private Shared Function TableScript(c As SqliteConnection, table As String) As String
        Dim sb As New StringBuilder
        Dim pk As New List(Of String)
        Using cmd As New SqliteCommand("SELECT name, type, ""notnull"", pk FROM pragma_table_info(@t) ORDER BY cid", c)
            cmd.Parameters.AddWithValue("@t", table)
            Using r = cmd.ExecuteReader()
                While r.Read()
                    Dim t As String = r.GetString(1).Replace("(-1)", "(max)")
                    If t.ToUpperInvariant = "INTEGER" AndAlso r.GetInt64(3) > 0 Then t = "int IDENTITY(1,1)"
                    sb.Append(If(sb.Length = 0, "", "," & vbCrLf)).Append(vbTab).Append(Q(r.GetString(0))).Append(" ").Append(t).Append(If(r.GetInt64(2) <> 0 OrElse r.GetInt64(3) > 0, " NOT NULL", " NULL"))
                    If r.GetInt64(3) > 0 Then pk.Add(Q(r.GetString(0)))
                End While
            End Using
        End Using
        If pk.Count > 0 Then sb.Append("," & vbCrLf & vbTab & "CONSTRAINT " & Q("PK_" & table) & " PRIMARY KEY (" & String.Join(", ", pk) & ")")
        Return "CREATE TABLE [dbo]." & Q(table) & " (" & vbCrLf & sb.ToString & vbCrLf & ")" & vbCrLf & "GO"
    End Function

    Private Function ProcedureBody(db As String, name As String) As String
        Using c As SqliteConnection = CatConn(), cmd As New SqliteCommand("SELECT body FROM sysprocedures WHERE db = @d AND name = @n COLLATE NOCASE", c)
            cmd.Parameters.AddWithValue("@d", db)
            cmd.Parameters.AddWithValue("@n", name)
            Dim v = cmd.ExecuteScalar()
            Return If(v Is Nothing, Nothing, CStr(v))
        End Using
    End Function

    ' ---- databases ----
    Private Sub AddDb(name As String, fileName As String, logName As String, physFile As String)
        Using c As SqliteConnection = CatConn(), cmd As New SqliteCommand("SELECT max(dbid) FROM sysdatabases", c)
            Dim id As Integer = CInt(CLng(cmd.ExecuteScalar()) + 1)
            CatExec("INSERT INTO sysdatabases VALUES (@n, @id, @f, @l, @p, 100)", "@n", name, "@id", id, "@f", fileName, "@l", logName, "@p", physFile)
        End Using
    End Sub

    Private Sub CreateDatabase(name As String, rest As String)
        If CatRow(name) IsNot Nothing Then Throw New SqlError(1801, "Database '" & name & "' already exists. Choose a different database name.")
        Dim files = Regex.Matches(rest, "FILENAME\s*=\s*N?'((?:[^']|'')*)'", Opts)
        Dim dataFile As String = If(files.Count > 0, files(0).Groups(1).Value.Replace("''", "'"), Path.Combine(DataDir, name & ".mdf"))
        Dim logFile As String = If(files.Count > 1, files(1).Groups(1).Value.Replace("''", "'"), Path.Combine(DataDir, name & "_log.ldf"))
        Dim p As String = Phys(dataFile)
        If Regex.IsMatch(rest, "\bFOR\s+ATTACH\b", Opts) Then
            If Not File.Exists(p) Then Throw New SqlError(5120, "Unable to open the physical file """ & dataFile & """. Operating system error 2: ""2(The system cannot find the file specified.)"".")
        Else
            If File.Exists(p) Then Throw New SqlError(5170, "Cannot create file '" & dataFile & "' because it already exists. Change the file path or the file name, and retry the operation.")
            Using c As New SqliteConnection("Data Source=" & p & ";Version=3;Pooling=False"), cmd As New SqliteCommand("PRAGMA user_version = 1", c)
                c.Open()
                cmd.ExecuteNonQuery()
            End Using
        End If
        AddDb(name, dataFile, logFile, p)
    End Sub

    Private Sub DropDatabase(name As String)
        Dim row = CatRow(name)
        If row Is Nothing Then Throw New SqlError(3701, "Cannot drop the database '" & name & "', because it does not exist or you do not have permission.")
        If CInt(row(1)) <= 4 Then Throw New SqlError(3708, "Cannot drop the database '" & CStr(row(0)) & "' because it is a system database.")
        CatExec("DELETE FROM sysdatabases WHERE name = @n", "@n", CStr(row(0)))
        CatExec("DELETE FROM sysprocedures WHERE db = @n", "@n", CStr(row(0)))
        File.Delete(CStr(row(4)))
    End Sub

    Private Sub RenameDb(oldName As String, newName As String)
        If CatRow(newName) IsNot Nothing Then Throw New SqlError(1801, "Database '" & newName & "' already exists. Choose a different database name.")
        CatExec("UPDATE sysdatabases SET name = @n WHERE name = @o", "@n", newName, "@o", oldName)
        CatExec("UPDATE sysprocedures SET db = @n WHERE db = @o", "@n", newName, "@o", oldName)
    End Sub

    ' ---- tables ----
    Private Shared Sub Exec(c As SqliteConnection, sql As String)
        Using cmd As New SqliteCommand(sql, c)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Shared Function ColumnExists(c As SqliteConnection, t As String, col As String) As Boolean
        Using cmd As New SqliteCommand("SELECT count(*) FROM pragma_table_info(@t) WHERE name = @c COLLATE NOCASE", c)
            cmd.Parameters.AddWithValue("@t", t)
            cmd.Parameters.AddWithValue("@c", col)
            Return CLng(cmd.ExecuteScalar()) > 0
        End Using
    End Function

    ' ALTER TABLE forms SQLite lacks (ALTER COLUMN, ADD/DROP CONSTRAINT PRIMARY KEY, ADD ... NOT NULL)
    ' are done by rebuilding the table; returns False for forms SQLite runs itself.
    Private Shared Function AlterTable(c As SqliteConnection, table As String, rest As String) As Boolean
        Dim m As Match
        If Regex.IsMatch(rest, "^DROP\s+COLUMN\s", Opts) Then Return False
        Dim cols As New List(Of String()) ' name, type, notnull, pk
        Using cmd As New SqliteCommand("SELECT name, type, ""notnull"", pk FROM pragma_table_info(@t) ORDER BY cid", c)
            cmd.Parameters.AddWithValue("@t", table)
            Using r = cmd.ExecuteReader()
                While r.Read()
                    cols.Add(New String() {r.GetString(0), r.GetString(1), r.GetInt64(2).ToString, r.GetInt64(3).ToString})
                End While
            End Using
        End Using
        If cols.Count = 0 Then Throw New SqlError(4902, "Cannot find the object """ & table & """ because it does not exist or you do not have permissions.")
        Dim keep As New List(Of String)
        For Each col In cols
            keep.Add(Q(col(0)))
        Next
        Dim find = Function(n As String) cols.FindIndex(Function(x) String.Equals(x(0), n, StringComparison.OrdinalIgnoreCase))
        Dim pkName As String = "PK_" & table
        Dim sqlRow As String
        Using cmd As New SqliteCommand("SELECT sql FROM sqlite_master WHERE name = @t COLLATE NOCASE", c)
            cmd.Parameters.AddWithValue("@t", table)
            sqlRow = CStr(cmd.ExecuteScalar())
        End Using
        Dim pn = Regex.Match(sqlRow, "CONSTRAINT\s+" & NamePat & "\s+PRIMARY\s+KEY", Opts)
        If pn.Success Then pkName = Unquote(pn.Groups(1).Value)

        m = Regex.Match(rest, "^ALTER\s+COLUMN\s+" & NamePat & "\s+(.+?)\s*(NOT\s+NULL|NULL)?\s*$", Opts)
        If m.Success Then
            Dim i As Integer = find(Unquote(m.Groups(1).Value))
            If i < 0 Then Throw New SqlError(4924, "ALTER TABLE ALTER COLUMN failed because column '" & Unquote(m.Groups(1).Value) & "' does not exist in table '" & table & "'.")
            cols(i)(1) = Translate(m.Groups(2).Value.Trim)
            cols(i)(2) = If(m.Groups(3).Value.ToUpperInvariant.StartsWith("NOT"), "1", "0")
        Else
            m = Regex.Match(rest, "^ADD\s+CONSTRAINT\s+" & NamePat & "\s+PRIMARY\s+KEY\s*\((.*)\)\s*$", Opts)
            If m.Success Then
                If cols.Exists(Function(x) x(3) <> "0") Then Throw New SqlError(1779, "Table '" & table & "' already has a primary key defined on it.")
                pkName = Unquote(m.Groups(1).Value)
                Dim n As Integer = 1
                For Each part As String In m.Groups(2).Value.Split(","c)
                    Dim i As Integer = find(Unquote(Regex.Replace(part.Trim, "\s+(ASC|DESC)$", "", Opts)))
                    If i < 0 Then Throw New SqlError(1911, "Column name '" & part.Trim & "' does not exist in the target table or view.")
                    cols(i)(3) = n.ToString : cols(i)(2) = "1" : n += 1
                Next
            Else
                m = Regex.Match(rest, "^DROP\s+CONSTRAINT\s+" & NamePat & "\s*$", Opts)
                If m.Success Then
                    If Not cols.Exists(Function(x) x(3) <> "0") OrElse Not String.Equals(Unquote(m.Groups(1).Value), pkName, StringComparison.OrdinalIgnoreCase) Then
                        Throw New SqlError(3728, "'" & Unquote(m.Groups(1).Value) & "' is not a constraint.")
                    End If
                    For Each col In cols
                        col(3) = "0"
                    Next
                Else
                    m = Regex.Match(rest, "^ADD\s+" & NamePat & "\s+(.+?)\s*(NOT\s+NULL|NULL)?\s*$", Opts)
                    If Not m.Success Then Return False
                    If m.Groups(3).Value.ToUpperInvariant.StartsWith("NOT") Then
                        Using cmd As New SqliteCommand("SELECT count(*) FROM " & Q(table), c)
                            If CLng(cmd.ExecuteScalar()) > 0 Then Throw New SqlError(4901, "ALTER TABLE only allows columns to be added that can contain nulls, or have a DEFAULT definition specified, or the column being added is an identity or timestamp column, or alternatively if none of the previous conditions are satisfied the table must be empty to allow addition of this column. Column '" & Unquote(m.Groups(1).Value) & "' cannot be added to non-empty table '" & table & "' because it does not satisfy these conditions.")
                        End Using
                    End If
                    If find(Unquote(m.Groups(1).Value)) >= 0 Then Throw New SqlError(2705, "Column names in each table must be unique. Column name '" & Unquote(m.Groups(1).Value) & "' in table '" & table & "' is specified more than once.")
                    cols.Add(New String() {Unquote(m.Groups(1).Value), Translate(m.Groups(2).Value.Trim), If(m.Groups(3).Value.ToUpperInvariant.StartsWith("NOT"), "1", "0"), "0"})
                End If
            End If
        End If

        Dim defs As New List(Of String)
        Dim pk As New List(Of String)
        For Each col In cols
            defs.Add(Q(col(0)) & " " & col(1) & If(col(2) = "1", " NOT NULL", " NULL"))
        Next
        For Each col In cols.Where(Function(x) x(3) <> "0").OrderBy(Function(x) CInt(x(3)))
            pk.Add(Q(col(0)))
        Next
        If pk.Count > 0 Then defs.Add("CONSTRAINT " & Q(pkName) & " PRIMARY KEY (" & String.Join(", ", pk) & ")")
        Dim tmp As String = Q(table & "_alter_tmp")
        Using tx = c.BeginTransaction()
            Exec(c, "CREATE TABLE " & tmp & " (" & String.Join(", ", defs) & ")")
            Exec(c, "INSERT INTO " & tmp & " (" & String.Join(", ", keep) & ") SELECT " & String.Join(", ", keep) & " FROM " & Q(table))
            Exec(c, "DROP TABLE " & Q(table))
            Exec(c, "ALTER TABLE " & tmp & " RENAME TO " & Q(table))
            tx.Commit()
        End Using
        Return True
    End Function
End Class
