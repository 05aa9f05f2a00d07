' Stand-in for ADODB (Microsoft ActiveX Data Objects): Connection.Open/Execute/Close over a Jet
' connection string, on the SQLite file the OleDb stand-in also uses (the .mdb named by
' "Data Source="). The database password lives in the file's MSysDbPassword table, as in the
' OleDb, ADOX and DAO stand-ins; Execute understands Jet's ALTER DATABASE PASSWORD <new> <old>.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.ADODB

    Public Enum ConnectModeEnum
        adModeShareExclusive = 12
    End Enum

    Public Class Connection
        Friend Sqlite As SqliteConnection

        Public Property ConnectionString As String = ""
        Public Property Mode As ConnectModeEnum

        ' 0 = closed, 1 = open (adStateOpen).
        Public ReadOnly Property State As Integer
            Get
                Return If(Sqlite Is Nothing, 0, 1)
            End Get
        End Property

        Public Sub Open()
            Sqlite = JetFile.Open(JetFile.Part(ConnectionString, "Data Source"), JetFile.Part(ConnectionString, "Jet OLEDB:Database Password"))
        End Sub

        Public Sub Execute(ByVal CommandText As String)
            If Sqlite Is Nothing Then Throw New InvalidOperationException("The connection is closed.")
            Dim m As Match = Regex.Match(CommandText, "^\s*ALTER\s+DATABASE\s+PASSWORD\s+(``|NULL|[^\s`]+)\s*(``|NULL|[^\s`]+)?\s*$", RegexOptions.IgnoreCase)
            If m.Success Then
                If JetFile.Word(m.Groups(2).Value) <> JetFile.Password(Sqlite) Then Throw New Exception("Not a valid password.")
                JetFile.SetPassword(Sqlite, JetFile.Word(m.Groups(1).Value))
            Else
                Using cmd As New SqliteCommand(CommandText, Sqlite)
                    cmd.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Dispose()
            Sqlite = Nothing
        End Sub
    End Class

    ' What the ADODB, ADOX and DAO stand-ins share: the file and its password.
    Friend Module JetFile
        Function Part(ByVal cs As String, ByVal name As String) As String
            For Each p As String In cs.Split(";"c)
                Dim i As Integer = p.IndexOf("="c)
                If i > 0 AndAlso String.Equals(p.Substring(0, i).Trim, name, StringComparison.OrdinalIgnoreCase) Then Return p.Substring(i + 1).Trim
            Next
            Return ""
        End Function

        ' `` and NULL stand for "no password".
        Function Word(ByVal token As String) As String
            If token = "``" OrElse token.ToUpper = "NULL" Then Return ""
            Return token
        End Function

        Function Password(ByVal c As SqliteConnection) As String
            Using cmd As New SqliteCommand("SELECT name FROM sqlite_master WHERE name = 'MSysDbPassword'", c)
                If cmd.ExecuteScalar() Is Nothing Then Return ""
                cmd.CommandText = "SELECT Password FROM MSysDbPassword"
                Return Convert.ToString(cmd.ExecuteScalar())
            End Using
        End Function

        Sub SetPassword(ByVal c As SqliteConnection, ByVal pw As String)
            Using cmd As New SqliteCommand("CREATE TABLE IF NOT EXISTS MSysDbPassword(Password TEXT); DELETE FROM MSysDbPassword; INSERT INTO MSysDbPassword VALUES (?)", c)
                cmd.Parameters.Add(New SqliteParameter() With {.Value = pw})
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        ' Opens an existing file; the password must be the one stored in it.
        Function Open(ByVal file As String, ByVal pw As String) As SqliteConnection
            If Not IO.File.Exists(file) Then Throw New IO.FileNotFoundException("Could not find file '" & file & "'.")
            Dim c As New SqliteConnection("Data Source=" & file)
            c.Open()
            If Password(c) <> pw Then
                c.Dispose()
                Throw New Exception("Not a valid password.")
            End If
            Return c
        End Function
    End Module

End Namespace
