' The senior clients report over CABLESCUSTOMSEMPLOYEES: its heading Text10 holds the period.
Public Class rptAMS
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New("CABLESCUSTOMSEMPLOYEES", _
                   New CrystalDecisions.CrystalReports.Engine.Section("Section1", New CrystalDecisions.CrystalReports.Engine.TextObject("Text10")))
    End Sub

    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections("Section1")
        End Get
    End Property
End Class
