' Stand-in for DAO (Data Access Objects, DAO.DBEngine): CompactDatabase on the SQLite files that
' stand in for .mdb files (see the OleDb and ADODB stand-ins). Like Jet it refuses an existing
' target and a password-protected source (no password is passed).
Imports Mono.Data.Sqlite

Namespace Global.DAO

    Public Class DBEngine
        Public Sub CompactDatabase(ByVal SrcName As String, ByVal DstName As String)
            If IO.File.Exists(DstName) Then Throw New IO.IOException("Database already exists.")
            Dim tmp As String = IO.Path.GetTempFileName()
            IO.File.Delete(tmp)
            Using c As SqliteConnection = ADODB.JetFile.Open(SrcName, "")
                Using cmd As New SqliteCommand("VACUUM INTO ?", c)
                    cmd.Parameters.Add(New SqliteParameter() With {.Value = tmp})
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            ' The target is written through .NET's file API, which maps Windows paths like the program's.
            IO.File.Copy(tmp, DstName)
            IO.File.Delete(tmp)
        End Sub
    End Class

End Namespace
