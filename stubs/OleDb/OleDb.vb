' Stand-in for System.Data.OleDb with the Jet 4.0 provider (Mono's OleDb throws in its constructors).
' Compiled into Mohaseb itself when not on Windows, so the program's OleDb lines bind to it unchanged.
' The .mdb named by "Data Source=" is a SQLite file (Mono.Data.Sqlite); the Jet SQL the program
' sends is handed over with only Number/Memo translated and ? parameters bound by position.
' A database password (Jet OLEDB:Database Password) is kept in the file's MSysDbPassword table,
' as the ADOX/ADODB/DAO stand-ins do.
Imports System.ComponentModel
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbException
        Inherits Exception

        Friend Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
            Source = "Microsoft JET Database Engine"
        End Sub
    End Class

    Public Class OleDbConnection
        Inherits Component

        Private _cs As String = ""
        Friend Sqlite As SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            _cs = connectionString
        End Sub

        Public Property ConnectionString As String
            Get
                Return _cs
            End Get
            Set(ByVal value As String)
                _cs = value
            End Set
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(Sqlite Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        ' The value of one key of the connection string ("" when absent).
        Private Function Part(ByVal name As String) As String
            For Each p As String In _cs.Split(";"c)
                Dim i As Integer = p.IndexOf("="c)
                If i > 0 AndAlso String.Equals(p.Substring(0, i).Trim, name, StringComparison.OrdinalIgnoreCase) Then Return p.Substring(i + 1).Trim
            Next
            Return ""
        End Function

        Public Sub Open()
            If Sqlite IsNot Nothing Then Throw New InvalidOperationException("The connection is already open.")
            Dim file As String = Part("Data Source")
            If Not IO.File.Exists(file) Then Throw New OleDbException("Could not find file '" & file & "'.", Nothing)
            Dim pw As String = Part("Jet OLEDB:Database Password")
            Dim c As New SqliteConnection("Data Source=" & file)
            Try
                c.Open()
                Dim stored As String = ""
                Using cmd As New SqliteCommand("SELECT name FROM sqlite_master WHERE name = 'MSysDbPassword'", c)
                    If cmd.ExecuteScalar() IsNot Nothing Then
                        cmd.CommandText = "SELECT Password FROM MSysDbPassword"
                        stored = Convert.ToString(cmd.ExecuteScalar())
                    End If
                End Using
                If stored <> pw Then Throw New OleDbException("Not a valid password.", Nothing)
            Catch ex As Exception
                c.Dispose()
                If TypeOf ex Is OleDbException Then Throw
                Throw New OleDbException(ex.Message, ex)
            End Try
            Sqlite = c
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Dispose()
            Sqlite = Nothing
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        ' Only the "tables" collection: the user tables (TABLE_TYPE "TABLE"), without system tables.
        Public Function GetSchema(ByVal collectionName As String, ByVal restrictionValues As String()) As DataTable
            Dim dt As New DataTable("Tables")
            For Each c As String In New String() {"TABLE_CATALOG", "TABLE_SCHEMA", "TABLE_NAME", "TABLE_TYPE"}
                dt.Columns.Add(c, GetType(String))
            Next
            Using cmd As New SqliteCommand("SELECT name FROM sqlite_master WHERE type = 'table' AND name NOT LIKE 'MSys%' AND name NOT LIKE 'sqlite%' ORDER BY name", Live)
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        dt.Rows.Add(Nothing, Nothing, r.GetString(0), "TABLE")
                    End While
                End Using
            End Using
            Return dt
        End Function

        Friend ReadOnly Property Live As SqliteConnection
            Get
                If Sqlite Is Nothing Then Throw New InvalidOperationException("The connection is not open.")
                Return Sqlite
            End Get
        End Property
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        Public Sub Clear()
            Values.Clear()
        End Sub

        ' Jet binds ? placeholders by position; the name is not used.
        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As Object
            Values.Add(value)
            Return value
        End Function
    End Class

    Public Class OleDbCommand
        Inherits Component

        Public Property Connection As OleDbConnection
        Public Property CommandText As String = ""
        Public Property CommandType As CommandType = CommandType.Text
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        ' Jet DDL types that SQLite would otherwise take as NUMERIC: Number is a Double, Memo is text.
        Friend Shared Function ToSqlite(ByVal sql As String) As String
            If Not Regex.IsMatch(sql, "^\s*CREATE\s+TABLE", RegexOptions.IgnoreCase) Then Return sql
            sql = Regex.Replace(sql, "(?<=[\]\w]\s+)Number\b", "DOUBLE", RegexOptions.IgnoreCase)
            Return Regex.Replace(sql, "(?<=[\]\w]\s+)Memo\b", "TEXT", RegexOptions.IgnoreCase)
        End Function

        Friend Function Build() As SqliteCommand
            Dim c As New SqliteCommand(ToSqlite(CommandText), Connection.Live)
            For Each v As Object In Parameters.Values
                c.Parameters.Add(New SqliteParameter() With {.Value = v})
            Next
            Return c
        End Function

        Public Function ExecuteNonQuery() As Integer
            Try
                Using c = Build()
                    Return c.ExecuteNonQuery()
                End Using
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function

        Public Function ExecuteScalar() As Object
            Try
                Using c = Build()
                    Return c.ExecuteScalar()
                End Using
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function
    End Class

    Public Class OleDbDataAdapter
        Inherits Component

        Private ReadOnly _select As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            _select = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        ' Opens and closes the connection itself when it was closed, as a data adapter does.
        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Dim cn As OleDbConnection = _select.Connection
            Dim opened As Boolean = cn.State = ConnectionState.Closed
            If opened Then cn.Open()
            Try
                Using c = _select.Build(), a As New SqliteDataAdapter(c)
                    Return a.Fill(dataSet, srcTable)
                End Using
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            Finally
                If opened Then cn.Close()
            End Try
        End Function
    End Class

    ' Declared by RSSModule; never read.
    Public Class OleDbDataReader
    End Class

End Namespace
