Imports System.Data.SqlClient

' The search and print centre (frmSearchCustoms) over CABLESCUSTOMSEMPLOYEES, opened from its menu
' item, and what its reports show in the viewer.
<Collection("SqlServer")>
Public Class SearchCustomsTests
    Implements IDisposable

    Private Shared Db As String
    Private Shared ReadOnly Columns() As String = {"CEMP1", "CEMP2", "CEMP3", "CEMP4", "CEMP5", "CEMP7", "CEMP9", "CEMP10", "CEMP14", "CEMP16", "CEMP25", "CEMP27", "CEMP28"}
    Private Shared ReadOnly Rows()() As Object = {
        New Object() {1, #1/5/2024#, "101", "A-1", "كابلات", "ماريديان", "B-7", "شركة النور", "يناير", "دولار", "جمرك السويس", "حاوية 40 قدم", "شركة الامل"},
        New Object() {2, #2/10/2024#, "A-77", "A-2", "محولات", "ماريديان", "B-8", "شركة النور", "فبراير", "يورو", "جمرك بورسعيد", "طرود", "شركة الفجر"},
        New Object() {3, #2/20/2024#, "103", "A-3", "كابلات", "التوكيل العربي", "B-9", "O'Brien", "فبراير", "دولار", "جمرك السويس", "حاوية تنك", "شركة الامل"},
        New Object() {4, #3/15/2024 2:30:00 PM#, "104", "A-4", "عدادات", "التوكيل العربي", "B-10", "شركة النور", "مارس", "دولار", "جمرك السويس", "صناديق", "شركة الفجر"}}

    Private Shared main As frmMAIN
    Private ReadOnly frm As frmSearchCustoms

    Public Sub New()
        If Db Is Nothing Then
            ' The program's database made from its own script, as frmNewFile makes it.
            Db = "MOHASEBSEARCH" & Guid.NewGuid.ToString("N").Substring(0, 8)
            Module1.ExecuteSql("master", "CREATE DATABASE [" & Db & "]")
            Module1.ExecutesqlFile(Db, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Databases\MOHASEB2005.sql"))
        End If
        Module1.MYDATABASE1 = Db
        Module1.constring = "Data Source=" & My.Computer.Name & "\SQLEXPRESS;Initial Catalog=" & Db & ";Integrated Security=SSPI;persist security info=False;"
        Using cn As New SqlConnection(Module1.constring)
            cn.Open()
            Call New SqlCommand("DELETE FROM CABLESCUSTOMSEMPLOYEES", cn).ExecuteNonQuery()
            For Each r As Object() In Rows
                Dim cmd As New SqlCommand("INSERT INTO CABLESCUSTOMSEMPLOYEES (" & String.Join(", ", Columns) & ") VALUES (@" & String.Join(", @", Columns) & ")", cn)
                For i As Integer = 0 To Columns.Length - 1
                    cmd.Parameters.AddWithValue("@" & Columns(i), r(i))
                Next
                cmd.ExecuteNonQuery()
            Next
        End Using
        Module1.BUTTONPRINT = True
        ' The way a user gets there: the menu item of the main window.
        If main Is Nothing Then main = New frmMAIN
        main.MNUSEARCHCUSTPMS.PerformClick()
        frm = Application.OpenForms.OfType(Of frmSearchCustoms)().Single()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        frm.Close()
        frm.Dispose()
    End Sub

    Private Sub Pick(ByVal value As String)
        frm.combo2.SelectedIndex = frm.combo2.FindStringExact(value)
    End Sub

    ' CEMP1 of the rows the viewer's grid shows, and the heading above them.
    Private Function Shown() As Integer()
        Dim grid As DataGridView = frm.CrystalReportViewer1.Controls.OfType(Of DataGridView)().Single()
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CInt(r.Cells("CEMP1").Value)).OrderBy(Function(n) n).ToArray()
    End Function

    Private Function Heading() As String
        Return frm.CrystalReportViewer1.Controls.OfType(Of Label)().Single().Text
    End Function

    <Fact>
    Public Sub OpensFromMenuWithFirstAgentsReport()
        Assert.Equal("التوكيل الملاحى", frm.combo1.Text)
        Assert.Equal(New String() {"التوكيل العربي", "ماريديان"}, frm.combo2.Items.Cast(Of Object).Select(Function(o) CStr(o)).OrderBy(Function(s) s).ToArray())
        Assert.True(frm.SEARCHBUTTON.Enabled)
        Dim agent As String = frm.combo2.Text
        Assert.Equal(Rows.Where(Function(r) CStr(r(5)) = agent).Select(Function(r) CInt(r(0))).ToArray(), Shown())
    End Sub

    ' Every value criterion (agent, customs, month, goods, currency, client, supplier, credit,
    ' bill of lading, certificate, package type) goes the same way: {T.F}='value'.
    <Fact>
    Public Sub ValueCriterionShowsItsRows()
        frm.combo1.SelectedItem = "المورد"
        Pick("O'Brien")
        frm.SEARCHBUTTON.PerformClick()
        Assert.True(frm.Visible)
        Assert.Equal(New Integer() {3}, Shown())
        Assert.Equal("المورد : O'Brien", Heading())
    End Sub

    ' The certificate number picked in combo2 goes into the formula quoted.
    <Fact>
    Public Sub CertificatePickedShowsItsRow()
        frm.combo1.SelectedItem = "رقم الشهادة"
        Pick("A-77")
        Assert.Equal(New Integer() {2}, Shown())
    End Sub

    ' Row 4 is stamped in the afternoon of the period's last day.
    <Fact>
    Public Sub CertificateDateRangeShowsRowsInside()
        frm.combo1.SelectedItem = "ناريخ الشهادة"
        frm.DateTimePicker4.Value = #2/1/2024#
        frm.DateTimePicker3.Value = #3/15/2024#
        frm.SEARCHBUTTON.PerformClick()
        Assert.Equal(New Integer() {2, 3, 4}, Shown())
    End Sub

    <Fact>
    Public Sub SeniorClientInPeriodShowsItsRows()
        frm.combo1.SelectedItem = "ادارة خدمة كبار العملاء"
        frm.DateTimePicker4.Value = #1/1/2024#
        frm.DateTimePicker3.Value = #2/28/2024#
        Pick("شركة الامل")
        Assert.Equal(New Integer() {1, 3}, Shown())
    End Sub

    ' The counts and the warehouse balance hand the report a DataSet filled by the form.
    <Fact>
    Public Sub ContainerCountShowsContainerRows()
        frm.combo1.SelectedItem = "عدد رسائل الحاويات"
        Assert.Equal(New Integer() {1, 3}, Shown())
        Assert.Equal("عدد رسائل الحاويات", Heading())
    End Sub

    <Fact>
    Public Sub ContainerBalanceShowsRowsWhosePackageIsAContainer()
        frm.combo1.SelectedItem = "رصيد حركة الحاويات الشهري طوال العام"
        Assert.Equal(New Integer() {1, 3}, Shown())
    End Sub

    <Fact>
    Public Sub PeriodWithoutCertificatesShowsNone()
        frm.combo1.SelectedItem = "ناريخ الشهادة"
        frm.DateTimePicker4.Value = #6/1/2024#
        frm.DateTimePicker3.Value = #6/30/2024#
        frm.SEARCHBUTTON.PerformClick()
        Assert.Empty(Shown())
    End Sub

    ' After choices that turn combo2 off, the bill of lading turns it on again and the dates off.
    <Fact>
    Public Sub BillOfLadingAfterShowAllCanBePicked()
        frm.combo1.SelectedItem = "عرض الكل"
        Assert.False(frm.combo2.Enabled)
        frm.combo1.SelectedItem = "ناريخ الشهادة"
        frm.combo1.SelectedItem = "رقم البوليصة"
        Assert.True(frm.combo2.Enabled)
        Assert.False(frm.DateTimePicker3.Enabled Or frm.DateTimePicker4.Enabled)
        Assert.Equal(4, frm.combo2.Items.Count)
    End Sub

    <Fact>
    Public Sub NoPrintPermissionDisablesSearch()
        Module1.BUTTONPRINT = False
        Dim other As New frmSearchCustoms
        other.Show()
        Assert.False(other.SEARCHBUTTON.Enabled)
        other.Close()
    End Sub
End Class
