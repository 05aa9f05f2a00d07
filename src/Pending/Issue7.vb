' Placeholders until issue 7 writes these classes (this file goes when they exist).
Public Class frmCompany : Inherits Form : End Class
Public Class frmDATE : Inherits Form : End Class
Public Class frmAccessPrintReport : Inherits Form : End Class
Public Class frmLearnByInternet : Inherits Form : End Class
Public Class frmSendEMail : Inherits Form : End Class
