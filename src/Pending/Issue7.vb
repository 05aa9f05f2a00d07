' Placeholders until issue 7 writes these classes (this file goes when they exist).
Public Class frmCompany : Inherits Form : End Class
Public Class frmBASICDATA : Inherits Form : End Class
Public Class frmMyCosts : Inherits Form : End Class
Public Class frmMyMessages : Inherits Form : End Class
Public Class frmTRANSPORT : Inherits Form : End Class
Public Class frmEGYPT : Inherits Form : End Class
Public Class frmDOLLAR : Inherits Form : End Class
Public Class frmBALANCE : Inherits Form : End Class
Public Class frmMoment : Inherits Form : Public Label1 As New Label : End Class
Public Class frmDATE : Inherits Form : End Class
Public Class frmAccessPrintReport : Inherits Form : End Class
Public Class frmQuran : Inherits Form : End Class
Public Class frmAIA : Inherits Form : End Class
Public Class frmSEARCHOFQURAN : Inherits Form : End Class
Public Class frmConnect : Inherits Form : End Class
Public Class frmIPADDRESS : Inherits Form : End Class
Public Class frmLearnByInternet : Inherits Form : End Class
Public Class frmSendEMail : Inherits Form : End Class
Public Class frmDownload : Inherits Form : End Class
Public Class frmNewVerion : Inherits Form : Public WebBrowser1 As New WebBrowser : End Class
Public Module ModuleBalanceMoment
    Public Function Fs5() As String
        Return ""
    End Function
End Module
Partial Class frmMAIN
    Private Sub MNUFILESTORING_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub
    Private Sub MNUOPENPROGRAM_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub
End Class
