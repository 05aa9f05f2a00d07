' The monthly balance report over CABLESCUSTOMSEMPLOYEES (containers or warehouse): its heading
' Text4 and the totals each layout shows or hides.
Public Class rptbalancecontainer
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New("CABLESCUSTOMSEMPLOYEES", _
                   New CrystalDecisions.CrystalReports.Engine.Section("Section1", New CrystalDecisions.CrystalReports.Engine.TextObject("Text4")), _
                   New CrystalDecisions.CrystalReports.Engine.Section("Section3", _
                       New CrystalDecisions.CrystalReports.Engine.FieldObject("sum101"), _
                       New CrystalDecisions.CrystalReports.Engine.FieldObject("Total1")), _
                   New CrystalDecisions.CrystalReports.Engine.Section("Section4", _
                       New CrystalDecisions.CrystalReports.Engine.FieldObject("sum201"), _
                       New CrystalDecisions.CrystalReports.Engine.FieldObject("sumtotal1")), _
                   New CrystalDecisions.CrystalReports.Engine.Section("GroupFooterSection1", _
                       New CrystalDecisions.CrystalReports.Engine.FieldObject("MaxofTotal1"), _
                       New CrystalDecisions.CrystalReports.Engine.FieldObject("Sumofsum101")))
    End Sub

    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections("Section1")
        End Get
    End Property

    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections("Section3")
        End Get
    End Property

    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections("Section4")
        End Get
    End Property

    Public ReadOnly Property GroupFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections("GroupFooterSection1")
        End Get
    End Property
End Class
