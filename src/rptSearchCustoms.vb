' The search report over CABLESCUSTOMSEMPLOYEES: its heading Text2 and the two counts of the
' footer, both hidden until the count choices show one of them.
Public Class rptSearchCustoms
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New("CABLESCUSTOMSEMPLOYEES", _
                   New CrystalDecisions.CrystalReports.Engine.Section("Section1", New CrystalDecisions.CrystalReports.Engine.TextObject("Text2")), _
                   New CrystalDecisions.CrystalReports.Engine.Section("Section4", _
                       New CrystalDecisions.CrystalReports.Engine.FieldObject("sumbalstoring1", True), _
                       New CrystalDecisions.CrystalReports.Engine.FieldObject("sumbalcont1", True)))
    End Sub

    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections("Section1")
        End Get
    End Property

    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections("Section4")
        End Get
    End Property
End Class
