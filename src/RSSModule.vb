' Holds the application's shared connections, commands, forms and flags, and fills list controls
' with the distinct values of one column from the Jet database whose path is in MYDATABASE2. Both
' fill routines point the shared cnn at constring6 and run a SELECT DISTINCT query through a data
' adapter into a fresh DataSet. They then replace the control's items with the first column of
' each row.
Imports System.Data.OleDb
Imports ADOX
Imports System.Data
Module RSSModule
    ''' <summary>
    ''' Reports only whether a network connection exists, not whether any particular host can be
    ''' reached.
    ''' </summary>
    Public Function InternetStatus() As Boolean
        If My.Computer.Network.IsAvailable = True Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Built when the module first initializes, so MYDATABASE2 must already hold the path by then;
    ''' later changes to it are not picked up.
    ''' </summary>
    Public constring6 As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & MYDATABASE2
    Public WithEvents frm As New Form2
    Public WithEvents frm2 As New Form1
    Public WithEvents frm3 As New frmRSS3
    Public cnn As New OleDb.OleDbConnection
    Public cmd As New OleDb.OleDbCommand
    Public adapt As New OleDb.OleDbDataAdapter
    Public ds1 As New DataSet
    Public conn As New OleDb.OleDbConnection
    Public WithEvents BS As New BindingSource
    Public con As New OleDb.OleDbConnection
    Public da As OleDb.OleDbDataReader
    Public dbval As Integer
    Public sel As New OleDb.OleDbCommand
    Public con1 As New OleDb.OleDbConnection
    Public strconn As String = ""
    Public ViewDetails As String = ""
    Public Vflag As Boolean = False
    Public searchtype As String
    Public textf As String
    Public MyLink As String
    Public Sub FILLCOMBOBOXITEMS1(ByVal TABLE As String, ByVal FIELD As String, ByVal COMBO As Object)
        ' Any error, such as a bad table or field name, is skipped, so the combo may be left empty
        ' or unchanged with no message.
        On Error Resume Next
        ' Setting ConnectionString fails while cnn is open, so callers must leave the shared
        ' connection closed.
        cnn.ConnectionString = constring6
        Dim ad As OleDbDataAdapter
        Dim ds As New DataSet
        Dim I As Integer
        Dim Q As String = "SELECT DISTINCT " & FIELD & " FROM " & TABLE
        ad = New OleDbDataAdapter(Q, cnn)
        ds.Clear()
        ' Fill opens cnn itself when it is closed and closes it again afterwards.
        ad.Fill(ds, "TBL")
        COMBO.Items.Clear()

        For I = 0 To ds.Tables("TBL").Rows.Count - 1

            COMBO.Items.Add(ds.Tables("TBL").Rows(I)(0))

        Next I
        ad.Dispose()
    End Sub
    Public Sub FILLCOMBOBOXITEMS2(ByVal TABLE As String, ByVal FIELD As String, ByVal COMBO As Object, ByVal Where As String)
        ' Unlike FILLCOMBOBOXITEMS1, errors here reach the caller.
        On Error GoTo 0
        cnn.ConnectionString = constring6
        Dim ad As OleDbDataAdapter
        Dim ds As New DataSet
        Dim I As Integer
        ' Where is appended verbatim after a space, so it must carry the WHERE keyword itself,
        ' e.g. "WHERE Cat='News'".
        Dim Q As String = "SELECT DISTINCT " & FIELD & " FROM " & TABLE & " " & Where
        ad = New OleDbDataAdapter(Q, cnn)
        ds.Clear()
        ad.Fill(ds, "TBL")
        COMBO.Items.Clear()

        For I = 0 To ds.Tables("TBL").Rows.Count - 1

            COMBO.Items.Add(ds.Tables("TBL").Rows(I)(0))

        Next I
        ad.Dispose()
    End Sub


End Module
