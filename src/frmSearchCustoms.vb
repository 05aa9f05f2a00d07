' Builds Crystal Reports over the CABLESCUSTOMSEMPLOYEES table from a search form. combo1 picks a
' column or a summary, combo2 picks the value to match, and the two date pickers bound a CEMP2
' date range. Choosing in combo1 enables the controls that option needs and calls
' Module1.FILLCOMBOBOX with the column to be filtered, while summary options build and show their
' report at once. Picking in combo2, clicking SEARCHBUTTON or pressing Enter creates a new report,
' runs GETSERVERNAMEANDDATABASENAME on it, sets a RecordSelectionFormula and a heading, and hands
' it to CrystalReportViewer1. Only the storage, container, show-all and monthly storage summaries
' load rows into ds and call SetDataSource.
Imports System.Data.SqlClient

Public Class frmSearchCustoms

    ''' <summary>
    ''' Filled once in frmSearchCustoms_Load with every row ordered by CEMP1 and exposed through BS;
    ''' the report handlers read ds and never this DataSet.
    ''' </summary>
    Dim ds1 As New DataSet
    ''' <summary>
    ''' Bound in frmSearchCustoms_Load to the CABLESCUSTOMSEMPLOYEES table of ds1.
    ''' </summary>
    Dim WithEvents BS As New BindingSource

    ''' <summary>
    ''' Doubles each single quote so a combo2 value can sit inside the '...' literal of a Crystal
    ''' selection formula without closing it early; for example A'B becomes A''B, giving
    ''' {CABLESCUSTOMSEMPLOYEES.CEMP7}='A''B'.
    ''' </summary>
    Private Function FormulaText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Reconfigures the form for the option chosen in combo1, and shows the summary reports
    ''' immediately. Cases compare combo1.Text exactly, so an item whose text matches no Case does
    ''' nothing; exceptions from any case are caught and shown in a message box.
    ''' </summary>
    Private Sub combo1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combo1.SelectedIndexChanged
        Try
            Select Case combo1.Text
                Case Is = "التوكيل الملاحى"
                    combo2.Enabled = True
                    DateTimePicker3.Enabled = False
                    DateTimePicker4.Enabled = False
                    ' The column passed here must be the same one the matching case in
                    ' combo2_SelectedIndexChanged and SEARCHBUTTON_Click filters on, CEMP7 in both
                    ' for this option, or combo2 would offer values that select nothing.
                    Module1.FILLCOMBOBOX("CABLESCUSTOMSEMPLOYEES", "CEMP7", combo2)
                ' This option fills combo2 from CEMP28 like the client option further down, but it
                ' also enables both pickers, because its report in combo2_SelectedIndexChanged
                ' ANDs a CEMP2 date range with the chosen client.
                Case Is = "ادارة خدمة كبار العملاء"
                    combo2.Enabled = True
                    DateTimePicker3.Enabled = True
                    DateTimePicker4.Enabled = True
                    Module1.FILLCOMBOBOX("CABLESCUSTOMSEMPLOYEES", "CEMP28", combo2)
                Case Is = "الشهر"
                    combo2.Enabled = True
                    DateTimePicker3.Enabled = False
                    DateTimePicker4.Enabled = False
                    Module1.FILLCOMBOBOX("CABLESCUSTOMSEMPLOYEES", "CEMP14", combo2)
                Case Is = "الصنف"
                    combo2.Enabled = True
                    DateTimePicker3.Enabled = False
                    DateTimePicker4.Enabled = False
                    Module1.FILLCOMBOBOX("CABLESCUSTOMSEMPLOYEES", "CEMP5", combo2)
                Case Is = "العملة"
                    combo2.Enabled = True
                    DateTimePicker3.Enabled = False
                    DateTimePicker4.Enabled = False
                    Module1.FILLCOMBOBOX("CABLESCUSTOMSEMPLOYEES", "CEMP16", combo2)
                Case Is = "العميل"
                    combo2.Enabled = True
                    DateTimePicker3.Enabled = False
                    DateTimePicker4.Enabled = False
                    Module1.FILLCOMBOBOX("CABLESCUSTOMSEMPLOYEES", "CEMP28", combo2)
                Case Is = "المورد"
                    combo2.Enabled = True
                    DateTimePicker3.Enabled = False
                    DateTimePicker4.Enabled = False
                    Module1.FILLCOMBOBOX("CABLESCUSTOMSEMPLOYEES", "CEMP10", combo2)
                Case Is = "رقم الاعتماد- التحويل"
                    combo2.Enabled = True
                    DateTimePicker3.Enabled = False
                    DateTimePicker4.Enabled = False
                    Module1.FILLCOMBOBOX("CABLESCUSTOMSEMPLOYEES", "CEMP4", combo2)
                Case Is = "رقم البوليصة"
                    combo2.Enabled = True
                    DateTimePicker3.Enabled = False
                    DateTimePicker4.Enabled = False
                    Module1.FILLCOMBOBOX("CABLESCUSTOMSEMPLOYEES", "CEMP9", combo2)
                Case Is = "رقم الشهادة"
                    combo2.Enabled = True
                    DateTimePicker3.Enabled = False
                    DateTimePicker4.Enabled = False
                    Module1.FILLCOMBOBOX("CABLESCUSTOMSEMPLOYEES", "CEMP3", combo2)
                ' Only the date pickers are enabled here and nothing is run:
                ' combo2_SelectedIndexChanged has no case for this option, so its report is built
                ' only by SEARCHBUTTON_Click or the Enter key.
                Case Is = "ناريخ الشهادة"
                    combo2.Enabled = False
                    DateTimePicker3.Enabled = True
                    DateTimePicker4.Enabled = True
                Case Is = "نوع الطرود"
                    combo2.Enabled = True
                    DateTimePicker3.Enabled = False
                    DateTimePicker4.Enabled = False
                    Module1.FILLCOMBOBOX("CABLESCUSTOMSEMPLOYEES", "CEMP27", combo2)
                Case Is = "الجمرك المختص"
                    combo2.Enabled = True
                    DateTimePicker3.Enabled = False
                    DateTimePicker4.Enabled = False
                    Module1.FILLCOMBOBOX("CABLESCUSTOMSEMPLOYEES", "CEMP25", combo2)
                Case Is = "عدد رسائل المخزن"
                    combo2.Enabled = False
                    DateTimePicker3.Enabled = False
                    DateTimePicker4.Enabled = False
                    ' The next three options build a report at once from SQL rows rather than a
                    ' selection formula; combo2 and both pickers are disabled because none of them
                    ' takes part in the query.
                    Dim rpt As New rptSearchCustoms
                    Call GETSERVERNAMEANDDATABASENAME(rpt, MYDATABASE1, "", "")
                    Dim str77 As String
                    ' Storage rows are those whose CEMP27 is not one of the four listed values;
                    ' the container option below uses the same list with IN, so the two split the
                    ' rows between them, except rows with a NULL CEMP27, which SQL's NOT IN and IN
                    ' both leave out.
                    str77 = "SELECT * FROM CABLESCUSTOMSEMPLOYEES " _
                            + " WHERE CEMP27 Not in('حاوية 40 قدم','حاوية 20 قدم','حاوية','حاوية تنك') " _
                            + "ORDER BY CEMP2"
                    SqlDataAdapter1 = New SqlDataAdapter(str77, SqlConnection1)
                    ' Fill appends to any table already in ds, so the rows from an earlier choice
                    ' are cleared first; Fill opens and closes SqlConnection1 by itself, which
                    ' matters because frmSearchCustoms_Load leaves it closed.
                    ds.Clear()
                    SqlDataAdapter1.Fill(ds, "CABLESCUSTOMSEMPLOYEES")
                    rpt.SetDataSource(ds)
                    ' Shows the storage total object; rpt is a new instance, so every object not
                    ' touched here keeps the suppression set in the report design.
                    rpt.Section4.ReportObjects.Item("sumbalstoring1").ObjectFormat.EnableSuppress = False
                    Dim txtItem4 As CrystalDecisions.CrystalReports.Engine.TextObject = _
                                                rpt.Section1.ReportObjects.Item("Text2")
                    ' The heading is just the option label, since no combo2 value is involved.
                    txtItem4.Text = combo1.Text
                    CrystalReportViewer1.ReportSource = rpt
                    CrystalReportViewer1.Zoom(90)
                    Me.CrystalReportViewer1.Refresh()

                ' The container count mirrors the storage count above with IN in place of NOT IN;
                ' it sets the heading and suppression before loading data, which has the same
                ' effect because nothing is rendered until the viewer gets the report.
                Case Is = "عدد رسائل الحاويات"
                    combo2.Enabled = False
                    DateTimePicker3.Enabled = False
                    DateTimePicker4.Enabled = False
                    Dim rpt As New rptSearchCustoms
                    Call GETSERVERNAMEANDDATABASENAME(rpt, MYDATABASE1, "", "")
                    Dim txtItem4 As CrystalDecisions.CrystalReports.Engine.TextObject = _
                                              rpt.Section1.ReportObjects.Item("Text2")
                    ' Shows the container total object instead of the storage one.
                    rpt.Section4.ReportObjects.Item("sumbalcont1").ObjectFormat.EnableSuppress = False
                    txtItem4.Text = combo1.Text
                    Dim str7 As String
                    str7 = "SELECT * FROM CABLESCUSTOMSEMPLOYEES " _
                          + " WHERE CEMP27  in('حاوية 40 قدم','حاوية 20 قدم','حاوية','حاوية تنك') " _
                          + "ORDER BY CEMP2"

                    SqlDataAdapter1 = New SqlDataAdapter(str7, SqlConnection1)
                    ds.Clear()
                    SqlDataAdapter1.Fill(ds, "CABLESCUSTOMSEMPLOYEES")
                    rpt.SetDataSource(ds)
                    CrystalReportViewer1.ReportSource = rpt
                    CrystalReportViewer1.Zoom(90)
                    Me.CrystalReportViewer1.Refresh()

                ' Loads every row ordered by CEMP2 with no WHERE clause into the same
                ' rptSearchCustoms layout.
                Case Is = "عرض الكل"
                    combo2.Enabled = False
                    DateTimePicker3.Enabled = False
                    DateTimePicker4.Enabled = False
                    Dim rpt As New rptSearchCustoms
                    Call GETSERVERNAMEANDDATABASENAME(rpt, MYDATABASE1, "", "")
                    Dim str7 As String
                    str7 = "SELECT * FROM CABLESCUSTOMSEMPLOYEES " _
                          + " ORDER BY CEMP2"
                    SqlDataAdapter1 = New SqlDataAdapter(str7, SqlConnection1)
                    ds.Clear()
                    SqlDataAdapter1.Fill(ds, "CABLESCUSTOMSEMPLOYEES")
                    rpt.SetDataSource(ds)
                    Dim txtItem4 As CrystalDecisions.CrystalReports.Engine.TextObject = _
                                              rpt.Section1.ReportObjects.Item("Text2")
                    txtItem4.Text = combo1.Text
                    CrystalReportViewer1.ReportSource = rpt
                    CrystalReportViewer1.Zoom(90)
                    Me.CrystalReportViewer1.Refresh()

                ' Monthly container balance on rptbalancecontainer. No DataSet is loaded into rpt;
                ' records are chosen by the Crystal formula alone, on the connection set by
                ' GETSERVERNAMEANDDATABASENAME. The heading goes in Text4, not Text2.
                Case "رصيد حركة الحاويات الشهري طوال العام"
                    Dim rpt As New rptbalancecontainer
                    Dim ds As New DataSet
                    combo2.Enabled = False
                    DateTimePicker3.Enabled = False
                    DateTimePicker4.Enabled = False
                    Call GETSERVERNAMEANDDATABASENAME(rpt, MYDATABASE1, "", "")
                    ' Like with * wildcards matches any CEMP27 containing the word, so it covers
                    ' all four container values used in the SQL lists and any other value that
                    ' contains it.
                    rpt.RecordSelectionFormula = "{CABLESCUSTOMSEMPLOYEES.CEMP27}Like '*حاوية*'"
                    ' This case hides sum101, sum201 and Sumofsum101 and shows MaxofTotal1; the
                    ' monthly storage case sets each of these four the other way and also hides
                    ' sumtotal1 and Total1.
                    rpt.Section3.ReportObjects.Item("sum101").ObjectFormat.EnableSuppress = True
                    rpt.Section4.ReportObjects.Item("sum201").ObjectFormat.EnableSuppress = True
                    rpt.GroupFooterSection1.ReportObjects.Item("MaxofTotal1").ObjectFormat.EnableSuppress = False
                    rpt.GroupFooterSection1.ReportObjects.Item("Sumofsum101").ObjectFormat.EnableSuppress = True

                    Dim txtItem4 As CrystalDecisions.CrystalReports.Engine.TextObject = _
                                              rpt.Section1.ReportObjects.Item("Text4")
                    txtItem4.Text = combo1.Text
                    CrystalReportViewer1.ReportSource = rpt
                    CrystalReportViewer1.Zoom(90)
                    Me.CrystalReportViewer1.Refresh()

                ' Monthly storage balance on the same rptbalancecontainer layout, fed through
                ' SetDataSource with the same NOT IN query as the storage count, so both storage
                ' reports cover the same rows.
                Case "رصيد حركة المخازن الشهري طوال العام"
                    combo2.Enabled = False
                    DateTimePicker3.Enabled = False
                    DateTimePicker4.Enabled = False
                    Dim rpt As New rptbalancecontainer
                    Call GETSERVERNAMEANDDATABASENAME(rpt, MYDATABASE1, "", "")
                    Dim str77 As String
                    str77 = "SELECT * FROM CABLESCUSTOMSEMPLOYEES " _
                            + " WHERE CEMP27 Not in('حاوية 40 قدم','حاوية 20 قدم','حاوية','حاوية تنك') " _
                            + "ORDER BY CEMP2"
                    SqlDataAdapter1 = New SqlDataAdapter(str77, SqlConnection1)
                    ds.Clear()
                    SqlDataAdapter1.Fill(ds, "CABLESCUSTOMSEMPLOYEES")
                    rpt.SetDataSource(ds)

                    rpt.Section3.ReportObjects.Item("sum101").ObjectFormat.EnableSuppress = False
                    rpt.Section4.ReportObjects.Item("sum201").ObjectFormat.EnableSuppress = False
                    rpt.GroupFooterSection1.ReportObjects.Item("MaxofTotal1").ObjectFormat.EnableSuppress = True
                    rpt.GroupFooterSection1.ReportObjects.Item("Sumofsum101").ObjectFormat.EnableSuppress = False
                    rpt.Section4.ReportObjects.Item("sumtotal1").ObjectFormat.EnableSuppress = True
                    rpt.Section3.ReportObjects.Item("Total1").ObjectFormat.EnableSuppress = True

                    Dim txtItem4 As CrystalDecisions.CrystalReports.Engine.TextObject = _
                        rpt.Section1.ReportObjects.Item("Text4")
                    txtItem4.Text = combo1.Text
                    CrystalReportViewer1.ReportSource = rpt
                    CrystalReportViewer1.Zoom(90)
                    Me.CrystalReportViewer1.Refresh()
            End Select

        Catch EX As Exception
            ' Any failure in the chosen case, such as a report object name not found or a failed
            ' Fill, ends the handler here with only its message shown.
            MessageBox.Show(EX.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs the filtered report for the current combo1 option as soon as a combo2 value is chosen.
    ''' Its cases match SEARCHBUTTON_Click's for the same labels, but it also covers the
    ''' senior-clients date report and has no case for the certificate-date option or any summary,
    ''' so for those a change in combo2 does nothing.
    ''' </summary>
    Private Sub combo2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combo2.SelectedIndexChanged
        ' With Resume Next a failing statement is skipped and the next one runs, with no message;
        ' if the heading object lookup fails, for example, the report is still shown without its
        ' heading.
        On Error Resume Next
        Select Case combo1.Text
            Case Is = "التوكيل الملاحى"
                Dim rpt As New rptSearchCustoms
                Call GETSERVERNAMEANDDATABASENAME(rpt, MYDATABASE1, "", "")
                ' Exact match of CEMP7 against the combo2 text, quoted through FormulaText.
                rpt.RecordSelectionFormula = "{CABLESCUSTOMSEMPLOYEES.CEMP7}='" & FormulaText(combo2.Text) & "'"
                Dim txtItem4 As CrystalDecisions.CrystalReports.Engine.TextObject = _
                                                rpt.Section1.ReportObjects.Item("Text2")
                ' The heading joins option and value, for example "الشهر : X" when X is picked
                ' under the month option.
                txtItem4.Text = combo1.Text & " : " & combo2.Text
                CrystalReportViewer1.ReportSource = rpt
                CrystalReportViewer1.Zoom(90)
                Me.CrystalReportViewer1.Refresh()
            Case Is = "ادارة خدمة كبار العملاء"

                Dim strDate2 As String
                Dim strDate3 As String
                ' Argument list for Crystal's DateTime(year, month, day, hour, minute, second):
                ' the start at midnight, the end at the last second of its day. DateTimePicker4 is
                ' the start (beside "من") and DateTimePicker3 is the end (beside "الى").
                strDate3 = Format(DateTimePicker4.Value, "yyyy, MM, dd, 00, 00, 00")
                strDate2 = Format(DateTimePicker3.Value, "yyyy, MM, dd, 23, 59, 59")
                ' This report uses the rptAMS layout, with its period heading in Text10 rather
                ' than Text2.
                Dim rpt As New rptAMS
                Dim atxtItem412 As CrystalDecisions.CrystalReports.Engine.TextObject = _
                                               rpt.Section1.ReportObjects.Item("Text10")
                ' The heading shows the same two picker values as the formula, but as dd - MM -
                ' yyyy, start first.
                atxtItem412.Text = "خلال الفترة من" & Format(DateTimePicker4.Value, "dd - MM - yyyy") _
                                    & " الى " & Format(DateTimePicker3.Value, "dd - MM - yyyy")

                Call GETSERVERNAMEANDDATABASENAME(rpt, MYDATABASE1, "", "")
                ' The whole end day falls inside the range. The client filter is ANDed with the
                ' date range.
                rpt.RecordSelectionFormula = "{CABLESCUSTOMSEMPLOYEES.CEMP2} in DateTime (" & strDate3 & ") to DateTime (" _
                                    & strDate2 & ")" & "AND {CABLESCUSTOMSEMPLOYEES.CEMP28}='" & FormulaText(combo2.Text) & "'"
                CrystalReportViewer1.ReportSource = rpt
                CrystalReportViewer1.Zoom(90)
                Me.CrystalReportViewer1.Refresh()

            ' The remaining cases differ only in the filtered column, which matches the column
            ' combo1_SelectedIndexChanged passed to FILLCOMBOBOX for the same label.
            Case Is = "الشهر"
                Dim rpt As New rptSearchCustoms
                Call GETSERVERNAMEANDDATABASENAME(rpt, MYDATABASE1, "", "")
                rpt.RecordSelectionFormula = "{CABLESCUSTOMSEMPLOYEES.CEMP14}='" & FormulaText(combo2.Text) & "'"
                Dim txtItem4 As CrystalDecisions.CrystalReports.Engine.TextObject = _
                                              rpt.Section1.ReportObjects.Item("Text2")
                txtItem4.Text = combo1.Text & " : " & combo2.Text
                CrystalReportViewer1.ReportSource = rpt
                CrystalReportViewer1.Zoom(90)
                Me.CrystalReportViewer1.Refresh()

            Case Is = "الصنف"
                Dim rpt As New rptSearchCustoms
                Call GETSERVERNAMEANDDATABASENAME(rpt, MYDATABASE1, "", "")
                rpt.RecordSelectionFormula = "{CABLESCUSTOMSEMPLOYEES.CEMP5}='" & FormulaText(combo2.Text) & "'"
                Dim txtItem4 As CrystalDecisions.CrystalReports.Engine.TextObject = _
                                              rpt.Section1.ReportObjects.Item("Text2")
                txtItem4.Text = combo1.Text & " : " & combo2.Text
                CrystalReportViewer1.ReportSource = rpt
                CrystalReportViewer1.Zoom(90)
                Me.CrystalReportViewer1.Refresh()

            Case Is = "العملة"
                Dim rpt As New rptSearchCustoms
                Call GETSERVERNAMEANDDATABASENAME(rpt, MYDATABASE1, "", "")
                rpt.RecordSelectionFormula = "{CABLESCUSTOMSEMPLOYEES.CEMP16}='" & FormulaText(combo2.Text) & "'"
                Dim txtItem4 As CrystalDecisions.CrystalReports.Engine.TextObject = _
                                              rpt.Section1.ReportObjects.Item("Text2")
                txtItem4.Text = combo1.Text & " : " & combo2.Text
                CrystalReportViewer1.ReportSource = rpt
                CrystalReportViewer1.Zoom(90)
                Me.CrystalReportViewer1.Refresh()

            Case Is = "العميل"
                Dim rpt As New rptSearchCustoms
                Call GETSERVERNAMEANDDATABASENAME(rpt, MYDATABASE1, "", "")
                rpt.RecordSelectionFormula = "{CABLESCUSTOMSEMPLOYEES.CEMP28}='" & FormulaText(combo2.Text) & "'"
                Dim txtItem4 As CrystalDecisions.CrystalReports.Engine.TextObject = _
                                              rpt.Section1.ReportObjects.Item("Text2")
                txtItem4.Text = combo1.Text & " : " & combo2.Text
                CrystalReportViewer1.ReportSource = rpt
                CrystalReportViewer1.Zoom(90)
                Me.CrystalReportViewer1.Refresh()


            Case Is = "المورد"
                Dim rpt As New rptSearchCustoms
                Call GETSERVERNAMEANDDATABASENAME(rpt, MYDATABASE1, "", "")
                rpt.RecordSelectionFormula = "{CABLESCUSTOMSEMPLOYEES.CEMP10}='" & FormulaText(combo2.Text) & "'"
                Dim txtItem4 As CrystalDecisions.CrystalReports.Engine.TextObject = _
                                              rpt.Section1.ReportObjects.Item("Text2")
                txtItem4.Text = combo1.Text & " : " & combo2.Text
                CrystalReportViewer1.ReportSource = rpt
                CrystalReportViewer1.Zoom(90)
                Me.CrystalReportViewer1.Refresh()


            Case Is = "رقم الاعتماد- التحويل"
                Dim rpt As New rptSearchCustoms
                Call GETSERVERNAMEANDDATABASENAME(rpt, MYDATABASE1, "", "")
                rpt.RecordSelectionFormula = "{CABLESCUSTOMSEMPLOYEES.CEMP4}='" & FormulaText(combo2.Text) & "'"
                Dim txtItem4 As CrystalDecisions.CrystalReports.Engine.TextObject = _
                                              rpt.Section1.ReportObjects.Item("Text2")
                txtItem4.Text = combo1.Text & " : " & combo2.Text
                CrystalReportViewer1.ReportSource = rpt
                CrystalReportViewer1.Zoom(90)
                Me.CrystalReportViewer1.Refresh()

            Case Is = "رقم البوليصة"
                Dim rpt As New rptSearchCustoms
                Call GETSERVERNAMEANDDATABASENAME(rpt, MYDATABASE1, "", "")
                rpt.RecordSelectionFormula = "{CABLESCUSTOMSEMPLOYEES.CEMP9}='" & FormulaText(combo2.Text) & "'"
                Dim txtItem4 As CrystalDecisions.CrystalReports.Engine.TextObject = _
                                              rpt.Section1.ReportObjects.Item("Text2")
                txtItem4.Text = combo1.Text & " : " & combo2.Text
                CrystalReportViewer1.ReportSource = rpt
                CrystalReportViewer1.Zoom(90)
                Me.CrystalReportViewer1.Refresh()


            Case Is = "رقم الشهادة"
                Dim rpt As New rptSearchCustoms
                Call GETSERVERNAMEANDDATABASENAME(rpt, MYDATABASE1, "", "")
                rpt.RecordSelectionFormula = "{CABLESCUSTOMSEMPLOYEES.CEMP3}='" & FormulaText(combo2.Text) & "'"
                Dim txtItem4 As CrystalDecisions.CrystalReports.Engine.TextObject = _
                                              rpt.Section1.ReportObjects.Item("Text2")
                txtItem4.Text = combo1.Text & " : " & combo2.Text
                CrystalReportViewer1.ReportSource = rpt
                CrystalReportViewer1.Zoom(90)
                Me.CrystalReportViewer1.Refresh()

            ' The package-type filter compares CEMP27 exactly, unlike the Like match the monthly
            ' container summary uses on the same column.
            Case Is = "نوع الطرود"
                Dim rpt As New rptSearchCustoms
                Call GETSERVERNAMEANDDATABASENAME(rpt, MYDATABASE1, "", "")
                rpt.RecordSelectionFormula = "{CABLESCUSTOMSEMPLOYEES.CEMP27}='" & FormulaText(combo2.Text) & "'"
                Dim txtItem4 As CrystalDecisions.CrystalReports.Engine.TextObject = _
                                              rpt.Section1.ReportObjects.Item("Text2")
                txtItem4.Text = combo1.Text & " : " & combo2.Text
                CrystalReportViewer1.ReportSource = rpt
                CrystalReportViewer1.Zoom(90)
                Me.CrystalReportViewer1.Refresh()


            Case Is = "الجمرك المختص"
                Dim rpt As New rptSearchCustoms
                Call GETSERVERNAMEANDDATABASENAME(rpt, MYDATABASE1, "", "")
                rpt.RecordSelectionFormula = "{CABLESCUSTOMSEMPLOYEES.CEMP25}='" & FormulaText(combo2.Text) & "'"
                Dim txtItem4 As CrystalDecisions.CrystalReports.Engine.TextObject = _
                                              rpt.Section1.ReportObjects.Item("Text2")
                txtItem4.Text = combo1.Text & " : " & combo2.Text
                CrystalReportViewer1.ReportSource = rpt
                CrystalReportViewer1.Zoom(90)
                Me.CrystalReportViewer1.Refresh()


        End Select
    End Sub
    ''' <summary>
    ''' Keyboard shortcuts for the form: Enter runs the current search and Escape closes it.
    ''' SEARCHBUTTON_Click is called directly, which does not check SEARCHBUTTON.Enabled.
    ''' </summary>
    Private Sub frmSearchCustoms_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    SEARCHBUTTON_Click(sender, e)
                Case Keys.Escape
                    Me.Close()
                Case Else
                    Exit Sub
            End Select
            ' Marks only Enter and Escape as handled.
            e.Handled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets up the form in order: pickers off, connection string, bulk load into ds1, then the
    ''' first combo1 option and first combo2 value, then the search button's state.
    ''' </summary>
    Private Sub frmSearchCustoms_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any failing step, such as the connection not opening, is skipped silently and the
        ' following steps still run.
        On Error Resume Next
        DateTimePicker3.Enabled = False
        DateTimePicker4.Enabled = False
        ' constring comes from outside this form; every later SqlDataAdapter1 in this form uses
        ' SqlConnection1 with this string.
        SqlConnection1.ConnectionString = constring

        ' Constraints are off during Fill and turned back on after it; turning them on re-checks
        ' the loaded rows, and a violation raises an error that Resume Next skips.
        ds1.EnforceConstraints = False
        SqlConnection1.Open()
        Dim str As String
        str = "SELECT * FROM CABLESCUSTOMSEMPLOYEES ORDER BY CEMP1 "
        SqlDataAdapter1 = New SqlDataAdapter(str, SqlConnection1)

        ds1.Clear()
        SqlDataAdapter1.Fill(ds1, "CABLESCUSTOMSEMPLOYEES")
        BS.DataSource = ds1
        BS.DataMember = "CABLESCUSTOMSEMPLOYEES"
        ds1.EnforceConstraints = True
        ' The adapter is disposed and the connection closed, so each later Fill in
        ' combo1_SelectedIndexChanged builds a new adapter and lets Fill open the connection
        ' itself.
        SqlDataAdapter1.Dispose()
        SqlConnection1.Close()
        combo1.SelectedIndex = 0
        ' Setting SelectedIndex raises the event only when the index changes, so the explicit call
        ' makes sure combo2 and the pickers are configured even when combo1 was already at index
        ' 0.
        combo1_SelectedIndexChanged(sender, e)
        ' When this changes the index it raises combo2_SelectedIndexChanged, so the form opens
        ' showing the report for the first value; if combo2 has no items the error is skipped and
        ' no report is shown.
        combo2.SelectedIndex = 0
        ' Runs last so the button state is set even if earlier steps failed.
        Call SHOWBUTTON()
    End Sub
    ''' <summary>
    ''' Sets whether the search button can be used from Module1.BUTTONPRINT; any error leaves the
    ''' button as it was.
    ''' </summary>
    Private Sub SHOWBUTTON()

        On Error Resume Next

        SEARCHBUTTON.Enabled = Module1.BUTTONPRINT

    End Sub

    ''' <summary>
    ''' Rebuilds the report for the current combo1 option and combo2 value; its formulas match
    ''' combo2_SelectedIndexChanged. It adds the certificate-date option but has no case for the
    ''' senior-clients option or the summaries, so clicking with those selected does nothing.
    ''' </summary>
    Private Sub SEARCHBUTTON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SEARCHBUTTON.Click
        ' Errors are skipped silently here as in combo2_SelectedIndexChanged.
        On Error Resume Next
        Select Case combo1.Text
            Case Is = "التوكيل الملاحى"
                Dim rpt As New rptSearchCustoms
                Call GETSERVERNAMEANDDATABASENAME(rpt, MYDATABASE1, "", "")
                rpt.RecordSelectionFormula = "{CABLESCUSTOMSEMPLOYEES.CEMP7}='" & FormulaText(combo2.Text) & "'"

                Dim txtItem4 As CrystalDecisions.CrystalReports.Engine.TextObject = _
                                              rpt.Section1.ReportObjects.Item("Text2")
                txtItem4.Text = combo1.Text & " : " & combo2.Text
                CrystalReportViewer1.ReportSource = rpt
                CrystalReportViewer1.Zoom(90)
                Me.CrystalReportViewer1.Refresh()

            Case Is = "الشهر"
                Dim rpt As New rptSearchCustoms
                Call GETSERVERNAMEANDDATABASENAME(rpt, MYDATABASE1, "", "")
                rpt.RecordSelectionFormula = "{CABLESCUSTOMSEMPLOYEES.CEMP14}='" & FormulaText(combo2.Text) & "'"

                Dim txtItem4 As CrystalDecisions.CrystalReports.Engine.TextObject = _
                                              rpt.Section1.ReportObjects.Item("Text2")
                txtItem4.Text = combo1.Text & " : " & combo2.Text
                CrystalReportViewer1.ReportSource = rpt
                CrystalReportViewer1.Zoom(90)
                Me.CrystalReportViewer1.Refresh()

            Case Is = "الصنف"
                Dim rpt As New rptSearchCustoms
                Call GETSERVERNAMEANDDATABASENAME(rpt, MYDATABASE1, "", "")
                rpt.RecordSelectionFormula = "{CABLESCUSTOMSEMPLOYEES.CEMP5}='" & FormulaText(combo2.Text) & "'"

                Dim txtItem4 As CrystalDecisions.CrystalReports.Engine.TextObject = _
                                              rpt.Section1.ReportObjects.Item("Text2")
                txtItem4.Text = combo1.Text & " : " & combo2.Text
                CrystalReportViewer1.ReportSource = rpt
                CrystalReportViewer1.Zoom(90)
                Me.CrystalReportViewer1.Refresh()

            Case Is = "العملة"
                Dim rpt As New rptSearchCustoms
                Call GETSERVERNAMEANDDATABASENAME(rpt, MYDATABASE1, "", "")
                rpt.RecordSelectionFormula = "{CABLESCUSTOMSEMPLOYEES.CEMP16}='" & FormulaText(combo2.Text) & "'"

                Dim txtItem4 As CrystalDecisions.CrystalReports.Engine.TextObject = _
                                              rpt.Section1.ReportObjects.Item("Text2")
                txtItem4.Text = combo1.Text & " : " & combo2.Text
                CrystalReportViewer1.ReportSource = rpt
                CrystalReportViewer1.Zoom(90)
                Me.CrystalReportViewer1.Refresh()
            ' Date-only report on CEMP2, with no combo2 filter; the heading in Text2 shows the
            ' period instead of a value.
            Case Is = "ناريخ الشهادة"
                Dim strDate As String
                Dim strDate1 As String

                ' Only the date parts of the pickers are formatted, so a picker showing 14:30
                ' still gives 00, 00, 00 for the start and 23, 59, 59 for the end; the pickers'
                ' time of day never narrows the range.
                strDate = Format(DateTimePicker4.Value, "yyyy, MM, dd, 00, 00, 00")
                strDate1 = Format(DateTimePicker3.Value, "yyyy, MM, dd, 23, 59, 59")
                Dim rpt As New rptSearchCustoms
                Call GETSERVERNAMEANDDATABASENAME(rpt, MYDATABASE1, "", "")

                Dim txtItem4 As CrystalDecisions.CrystalReports.Engine.TextObject = _
                                rpt.Section1.ReportObjects.Item("Text2")

                txtItem4.Text = "خلال الفترة من  " _
                          & Format(DateTimePicker4.Value, "dd - MM - yyyy") & " الى " _
                                    & Format(DateTimePicker3.Value, "dd - MM - yyyy")
                ' Same whole-day range on CEMP2 as the senior-clients report.
                rpt.RecordSelectionFormula = "{CABLESCUSTOMSEMPLOYEES.CEMP2} in DateTime (" & strDate & ") to DateTime (" _
                                & strDate1 & ")"
                CrystalReportViewer1.ReportSource = rpt
                CrystalReportViewer1.Zoom(90)
                Me.CrystalReportViewer1.Refresh()

            Case Is = "العميل"
                Dim rpt As New rptSearchCustoms
                Call GETSERVERNAMEANDDATABASENAME(rpt, MYDATABASE1, "", "")
                rpt.RecordSelectionFormula = "{CABLESCUSTOMSEMPLOYEES.CEMP28}='" & FormulaText(combo2.Text) & "'"

                Dim txtItem4 As CrystalDecisions.CrystalReports.Engine.TextObject = _
                                              rpt.Section1.ReportObjects.Item("Text2")
                txtItem4.Text = combo1.Text & " : " & combo2.Text
                CrystalReportViewer1.ReportSource = rpt
                CrystalReportViewer1.Zoom(90)
                Me.CrystalReportViewer1.Refresh()


            Case Is = "المورد"
                Dim rpt As New rptSearchCustoms
                Call GETSERVERNAMEANDDATABASENAME(rpt, MYDATABASE1, "", "")
                rpt.RecordSelectionFormula = "{CABLESCUSTOMSEMPLOYEES.CEMP10}='" & FormulaText(combo2.Text) & "'"

                Dim txtItem4 As CrystalDecisions.CrystalReports.Engine.TextObject = _
                                              rpt.Section1.ReportObjects.Item("Text2")
                txtItem4.Text = combo1.Text & " : " & combo2.Text
                CrystalReportViewer1.ReportSource = rpt
                CrystalReportViewer1.Zoom(90)
                Me.CrystalReportViewer1.Refresh()
            Case Is = "رقم الاعتماد- التحويل"
                Dim rpt As New rptSearchCustoms
                Call GETSERVERNAMEANDDATABASENAME(rpt, MYDATABASE1, "", "")
                rpt.RecordSelectionFormula = "{CABLESCUSTOMSEMPLOYEES.CEMP4}='" & FormulaText(combo2.Text) & "'"

                Dim txtItem4 As CrystalDecisions.CrystalReports.Engine.TextObject = _
                                              rpt.Section1.ReportObjects.Item("Text2")
                txtItem4.Text = combo1.Text & " : " & combo2.Text
                CrystalReportViewer1.ReportSource = rpt
                CrystalReportViewer1.Zoom(90)
                Me.CrystalReportViewer1.Refresh()

            Case Is = "رقم البوليصة"
                Dim rpt As New rptSearchCustoms
                Call GETSERVERNAMEANDDATABASENAME(rpt, MYDATABASE1, "", "")
                rpt.RecordSelectionFormula = "{CABLESCUSTOMSEMPLOYEES.CEMP9}='" & FormulaText(combo2.Text) & "'"

                Dim txtItem4 As CrystalDecisions.CrystalReports.Engine.TextObject = _
                                              rpt.Section1.ReportObjects.Item("Text2")
                txtItem4.Text = combo1.Text & " : " & combo2.Text
                CrystalReportViewer1.ReportSource = rpt
                CrystalReportViewer1.Zoom(90)
                Me.CrystalReportViewer1.Refresh()

            Case Is = "رقم الشهادة"
                Dim rpt As New rptSearchCustoms
                Call GETSERVERNAMEANDDATABASENAME(rpt, MYDATABASE1, "", "")
                ' The certificate number is compared as a quoted string, as in
                ' combo2_SelectedIndexChanged.
                rpt.RecordSelectionFormula = "{CABLESCUSTOMSEMPLOYEES.CEMP3}='" & FormulaText(combo2.Text) & "'"

                Dim txtItem4 As CrystalDecisions.CrystalReports.Engine.TextObject = _
                                              rpt.Section1.ReportObjects.Item("Text2")
                txtItem4.Text = combo1.Text & " : " & combo2.Text
                CrystalReportViewer1.ReportSource = rpt
                CrystalReportViewer1.Zoom(90)
                Me.CrystalReportViewer1.Refresh()

            Case Is = "نوع الطرود"
                Dim rpt As New rptSearchCustoms
                Call GETSERVERNAMEANDDATABASENAME(rpt, MYDATABASE1, "", "")
                rpt.RecordSelectionFormula = "{CABLESCUSTOMSEMPLOYEES.CEMP27}='" & FormulaText(combo2.Text) & "'"

                Dim txtItem4 As CrystalDecisions.CrystalReports.Engine.TextObject = _
                                              rpt.Section1.ReportObjects.Item("Text2")
                txtItem4.Text = combo1.Text & " : " & combo2.Text
                CrystalReportViewer1.ReportSource = rpt
                CrystalReportViewer1.Zoom(90)
                Me.CrystalReportViewer1.Refresh()

            Case Is = "الجمرك المختص"
                Dim rpt As New rptSearchCustoms
                Call GETSERVERNAMEANDDATABASENAME(rpt, MYDATABASE1, "", "")
                rpt.RecordSelectionFormula = "{CABLESCUSTOMSEMPLOYEES.CEMP25}='" & FormulaText(combo2.Text) & "'"

                Dim txtItem4 As CrystalDecisions.CrystalReports.Engine.TextObject = _
                                             rpt.Section1.ReportObjects.Item("Text2")
                txtItem4.Text = combo1.Text & " : " & combo2.Text
                CrystalReportViewer1.ReportSource = rpt
                CrystalReportViewer1.Zoom(90)
                Me.CrystalReportViewer1.Refresh()

        End Select
    End Sub

    ''' <summary>
    ''' Opens the Windows calculator; if the process cannot be started the error is ignored and
    ''' nothing is shown.
    ''' </summary>
    Private Sub Buttoncalcluter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttoncalcluter.Click
        On Error Resume Next
        Process.Start("calc.exe")
    End Sub
End Class
