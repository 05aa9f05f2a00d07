' Stand-in for Crystal Reports for .NET (CrystalDecisions.CrystalReports.Engine, .Shared and
' .Windows.Forms), only the members the program calls. No report engine and no layout: a report
' is its table, its sections with their objects, a record selection formula and the logon info
' of its table. The viewer shows the report's rows in a grid under its text objects as headings:
' the rows of the DataSet handed to SetDataSource, or else the rows of the report's table that
' the selection formula picks, read from SQL Server through the logon info.
Imports System.Collections.ObjectModel
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions

Namespace CrystalDecisions.Shared

    Public Class ConnectionInfo
        Public Property ServerName As String = ""
        Public Property DatabaseName As String = ""
        Public Property UserID As String = ""
        Public Property Password As String = ""
        Public Property IntegratedSecurity As Boolean
    End Class

    Public Class TableLogOnInfo
        Public Property TableName As String = ""
        Public Property ConnectionInfo As New ConnectionInfo
    End Class

End Namespace

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ObjectFormat
        Public Property EnableSuppress As Boolean
    End Class

    Public Class ReportObject
        Public ReadOnly Property Name As String
        Public ReadOnly Property ObjectFormat As New ObjectFormat

        Public Sub New(ByVal name As String, Optional ByVal suppressed As Boolean = False)
            Me.Name = name
            ObjectFormat.EnableSuppress = suppressed
        End Sub
    End Class

    Public Class TextObject
        Inherits ReportObject
        Public Property Text As String = ""

        Public Sub New(ByVal name As String, Optional ByVal text As String = "")
            MyBase.New(name)
            Me.Text = text
        End Sub
    End Class

    ' A computed field of the layout (a total, a count); it only keeps its format here.
    Public Class FieldObject
        Inherits ReportObject

        Public Sub New(ByVal name As String, Optional ByVal suppressed As Boolean = False)
            MyBase.New(name, suppressed)
        End Sub
    End Class

    Public Class ReportObjects
        Inherits KeyedCollection(Of String, ReportObject)

        Protected Overrides Function GetKeyForItem(ByVal item As ReportObject) As String
            Return item.Name
        End Function
    End Class

    Public Class Section
        Public ReadOnly Property Name As String
        Public ReadOnly Property ReportObjects As New ReportObjects

        Public Sub New(ByVal name As String, ByVal ParamArray objects() As ReportObject)
            Me.Name = name
            For Each o As ReportObject In objects
                ReportObjects.Add(o)
            Next
        End Sub
    End Class

    Public Class Sections
        Inherits KeyedCollection(Of String, Section)

        Protected Overrides Function GetKeyForItem(ByVal item As Section) As String
            Return item.Name
        End Function
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As New Sections
        Public ReadOnly Property ReportObjects As New ReportObjects
    End Class

    Public Class Table
        Public ReadOnly Property Name As String
        Public ReadOnly Property LogOnInfo As New CrystalDecisions.Shared.TableLogOnInfo

        Public Sub New(ByVal name As String)
            Me.Name = name
            LogOnInfo.TableName = name
        End Sub

        Public Sub ApplyLogOnInfo(ByVal logOnInfo As CrystalDecisions.Shared.TableLogOnInfo)
            Dim c As CrystalDecisions.Shared.ConnectionInfo = logOnInfo.ConnectionInfo
            With Me.LogOnInfo.ConnectionInfo
                .ServerName = c.ServerName
                .DatabaseName = c.DatabaseName
                .UserID = c.UserID
                .Password = c.Password
                .IntegratedSecurity = c.IntegratedSecurity
            End With
        End Sub
    End Class

    Public Class Tables
        Inherits KeyedCollection(Of String, Table)

        Protected Overrides Function GetKeyForItem(ByVal item As Table) As String
            Return item.Name
        End Function
    End Class

    Public Class Database
        Public ReadOnly Property Tables As New Tables
    End Class

    Public Class ReportDocument
        Public Property RecordSelectionFormula As String = ""
        Public ReadOnly Property ReportDefinition As New ReportDefinition
        Public ReadOnly Property Database As New Database
        Private pushed As DataTable

        ' The data is taken as it is now, as Crystal does; later changes to the DataSet don't show.
        Public Sub SetDataSource(ByVal dataSet As DataSet)
            Dim name As String = Database.Tables(0).Name
            pushed = If(dataSet.Tables.Contains(name), dataSet.Tables(name), dataSet.Tables(0)).Copy()
        End Sub

        ' Text objects not suppressed, in layout order.
        Friend Function Headings() As String
            Dim lines As New List(Of String)
            For Each o As ReportObject In ReportDefinition.ReportObjects
                If TypeOf o Is TextObject AndAlso Not o.ObjectFormat.EnableSuppress AndAlso CType(o, TextObject).Text <> "" Then lines.Add(CType(o, TextObject).Text)
            Next
            Return String.Join(Environment.NewLine, lines.ToArray())
        End Function

        Friend Function ReadRows() As DataTable
            If pushed IsNot Nothing Then Return pushed.Copy()
            Dim tbl As Table = Database.Tables(0)
            Dim c As CrystalDecisions.Shared.ConnectionInfo = tbl.LogOnInfo.ConnectionInfo
            Dim cs As New SqlConnectionStringBuilder With {.DataSource = c.ServerName, .InitialCatalog = c.DatabaseName}
            If c.IntegratedSecurity Then
                cs.IntegratedSecurity = True
            Else
                cs.UserID = c.UserID
                cs.Password = c.Password
            End If
            Dim rows As New DataTable(tbl.Name)
            Using cn As New SqlConnection(cs.ConnectionString)
                Dim cmd As New SqlCommand("SELECT * FROM [" & tbl.Name & "]", cn)
                If RecordSelectionFormula.Trim <> "" Then cmd.CommandText &= " WHERE " & SelectionFormula.ToSql(RecordSelectionFormula, cmd)
                Using ad As New SqlDataAdapter(cmd)
                    ad.Fill(rows)
                End Using
            End Using
            Return rows
        End Function
    End Class

    ' A report class names its table and lays out its sections with their objects.
    Public Class ReportClass
        Inherits ReportDocument

        Public Sub New(ByVal tableName As String, ByVal ParamArray sections() As Section)
            Database.Tables.Add(New Table(tableName))
            For Each s As Section In sections
                ReportDefinition.Sections.Add(s)
                For Each o As ReportObject In s.ReportObjects
                    ReportDefinition.ReportObjects.Add(o)
                Next
            Next
        End Sub
    End Class

    ' Crystal record selection formulas, only the forms the program builds, as a SQL WHERE clause
    ' whose values go in as parameters:
    '   {T.F}='v' (quotes doubled inside)   {T.F}=123 (a number)   {T.F} Like '*v?'
    '   {T.F} in DateTime (y, m, d, h, n, s) to DateTime (y, m, d, h, n, s)
    ' joined by And / Or.
    Friend Module SelectionFormula
        Private ReadOnly Term As New Regex(
            "\G\s*\{\w+\.(?<f>\w+)\}\s*(?:" &
            "(?<op>=)\s*(?:'(?<s>(?:[^']|'')*)'|(?<n>-?\d+(?:\.\d+)?)(?![\w.]))" &
            "|(?<op>like)\s*'(?<s>(?:[^']|'')*)'" &
            "|(?<op>in)\s*DateTime\s*\((?<a>[^)]*)\)\s*to\s*DateTime\s*\((?<b>[^)]*)\))" &
            "\s*(?<j>and|or)?", RegexOptions.IgnoreCase)

        Function ToSql(ByVal formula As String, ByVal cmd As SqlCommand) As String
            Dim sql As New System.Text.StringBuilder
            Dim pos As Integer = 0
            Dim joiner As String = Nothing
            Do
                Dim m As Match = Term.Match(formula, pos)
                If Not m.Success OrElse m.Length = 0 Then Exit Do
                If joiner IsNot Nothing Then sql.Append(" " & joiner & " ")
                Dim field As String = "[" & m.Groups("f").Value & "]"
                Select Case m.Groups("op").Value.ToLower
                    Case "="
                        Dim v As Object = m.Groups("s").Value.Replace("''", "'")
                        If m.Groups("n").Success Then v = Number(m.Groups("n").Value)
                        sql.Append(field & " = " & Param(cmd, v))
                    Case "like"
                        Dim v As String = m.Groups("s").Value.Replace("''", "'").Replace("*", "%").Replace("?", "_")
                        sql.Append(field & " LIKE " & Param(cmd, v))
                    Case "in"
                        sql.Append(field & " BETWEEN " & Param(cmd, ToDate(m.Groups("a").Value)) & " AND " & Param(cmd, ToDate(m.Groups("b").Value)))
                End Select
                pos = m.Index + m.Length
                joiner = If(m.Groups("j").Success, m.Groups("j").Value.ToUpper, Nothing)
                If joiner Is Nothing Then Exit Do
            Loop
            If pos < formula.Length OrElse joiner IsNot Nothing OrElse sql.Length = 0 Then
                Throw New ArgumentException("Error in formula: " & formula)
            End If
            Return sql.ToString
        End Function

        Private Function Param(ByVal cmd As SqlCommand, ByVal value As Object) As String
            Dim name As String = "@p" & cmd.Parameters.Count
            cmd.Parameters.AddWithValue(name, value)
            Return name
        End Function

        Private Function Number(ByVal text As String) As Object
            Dim n As Long
            If Long.TryParse(text, n) Then Return n
            Return Decimal.Parse(text, Globalization.CultureInfo.InvariantCulture)
        End Function

        Private Function ToDate(ByVal args As String) As Date
            Dim p() As String = args.Split(","c)
            Dim n(5) As Integer
            For i As Integer = 0 To p.Length - 1
                n(i) = Integer.Parse(p(i).Trim)
            Next
            Return New Date(n(0), n(1), n(2), n(3), n(4), n(5))
        End Function
    End Module

End Namespace

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly heading As New Label With {.Dock = DockStyle.Top, .AutoSize = True, .TextAlign = ContentAlignment.MiddleCenter}
        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False}
        Private _reportSource As Object
        Private zoomPercent As Integer = 100

        Public Property ActiveViewIndex As Integer
        Public Property DisplayGroupTree As Boolean
        Public Property SelectionFormula As String = ""
        Public Property ViewTimeSelectionFormula As String = ""

        Public Sub New()
            Controls.Add(grid)
            Controls.Add(heading)
        End Sub

        Public Property ReportSource As Object
            Get
                Return _reportSource
            End Get
            Set(ByVal value As Object)
                _reportSource = value
                ShowReport()
            End Set
        End Property

        Public Sub Zoom(ByVal percent As Integer)
            zoomPercent = percent
            grid.Font = New Font(Font.FontFamily, Font.Size * zoomPercent / 100, Font.Style)
        End Sub

        ' Reads the report's data again, as the viewer's refresh does.
        Public Overrides Sub Refresh()
            ShowReport()
            MyBase.Refresh()
        End Sub

        Private Sub ShowReport()
            grid.DataSource = Nothing
            heading.Text = ""
            Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = TryCast(_reportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
            If rpt Is Nothing Then Exit Sub
            heading.Text = rpt.Headings()
            grid.DataSource = rpt.ReadRows()
        End Sub
    End Class

End Namespace
