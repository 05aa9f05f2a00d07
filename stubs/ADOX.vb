' Stand-in for ADOX (Microsoft ADO Extensions for DDL): Catalog.Create makes a new database file
' (a SQLite file standing in for the .mdb, with its password in MSysDbPassword as the OleDb/ADODB
' stand-ins expect) and leaves the catalog connected to it; Tables.Append creates a table over
' the catalog's ADODB connection.
Imports Mono.Data.Sqlite

Namespace Global.ADOX

    Public Enum DataTypeEnum
        adInteger = 3
    End Enum

    Public Enum KeyTypeEnum
        adKeyPrimary = 1
    End Enum

    Public Class Catalog
        Public Property ActiveConnection As Object
        Public ReadOnly Property Tables As New Tables(Me)

        Public Sub Create(ByVal ConnectString As String)
            Dim file As String = ADODB.JetFile.Part(ConnectString, "Data Source")
            If IO.File.Exists(file) Then Throw New IO.IOException("Database already exists.")
            Using c As New SqliteConnection("Data Source=" & file)
                c.Open()
                ADODB.JetFile.SetPassword(c, ADODB.JetFile.Part(ConnectString, "Jet OLEDB:Database Password"))
            End Using
            ActiveConnection = New ADODB.Connection With {.ConnectionString = ConnectString}
            ActiveConnection.Open()
        End Sub
    End Class

    Public Class Tables
        Private ReadOnly _cat As Catalog

        Friend Sub New(ByVal cat As Catalog)
            _cat = cat
        End Sub

        Public Sub Append(ByVal Item As Table)
            Dim defs As New List(Of String)
            For Each col As Column In Item.Columns.Items
                Dim auto As Boolean = col.Properties("AutoIncrement").Value IsNot Nothing AndAlso CBool(col.Properties("AutoIncrement").Value)
                Dim d As String = "[" & col.Name & "] " & col.SqlType
                If auto AndAlso (Item.Keys.Column Is Nothing OrElse Item.Keys.Column = col.Name) Then
                    d = "[" & col.Name & "] INTEGER PRIMARY KEY AUTOINCREMENT"
                ElseIf col.Name = Item.Keys.Column Then
                    d &= " PRIMARY KEY"
                End If
                defs.Add(d)
            Next
            Dim cn As ADODB.Connection = _cat.ActiveConnection
            Using cmd As New SqliteCommand("CREATE TABLE [" & Item.Name & "] (" & String.Join(", ", defs) & ")", cn.Sqlite)
                cmd.ExecuteNonQuery()
            End Using
        End Sub
    End Class

    Public Class Table
        Public Property Name As String = ""
        Public ReadOnly Property Columns As New Columns
        Public ReadOnly Property Keys As New TableKeys
    End Class

    Public Class Columns
        Friend ReadOnly Items As New List(Of Column)

        Public Sub Append(ByVal Item As String, ByVal Type As DataTypeEnum, ByVal DefinedSize As Integer)
            Items.Add(New Column With {.Name = Item, .Type = Type})
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As String) As Column
            Get
                Return Items.Find(Function(c) String.Equals(c.Name, Index, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

    Public Class Column
        Public Property Name As String
        Public Property Type As DataTypeEnum
        Public Property ParentCatalog As Catalog
        Public ReadOnly Property Properties As New Properties

        ' Jet types by ADO code: text, memo, long, date, currency, yes/no, OLE object.
        Friend ReadOnly Property SqlType As String
            Get
                Select Case CInt(Type)
                    Case 3 : Return "INTEGER"
                    Case 7 : Return "DATETIME"
                    Case 6 : Return "CURRENCY"
                    Case 11 : Return "BIT"
                    Case 205 : Return "BLOB"
                    Case Else : Return "TEXT"
                End Select
            End Get
        End Property
    End Class

    Public Class Properties
        Private ReadOnly _items As New Dictionary(Of String, [Property])(StringComparer.OrdinalIgnoreCase)

        Default Public ReadOnly Property Item(ByVal Index As String) As [Property]
            Get
                If Not _items.ContainsKey(Index) Then _items(Index) = New [Property]
                Return _items(Index)
            End Get
        End Property
    End Class

    Public Class [Property]
        Public Property Value As Object
    End Class

    ' Table.Keys (not named Keys: files that import ADOX also use Windows Forms' Keys). Only the
    ' primary key is kept: one column.
    Public Class TableKeys
        Friend Column As String

        Public Sub Append(ByVal Item As String, ByVal Type As KeyTypeEnum, ByVal Column As String)
            Me.Column = Column
        End Sub
    End Class

End Namespace
