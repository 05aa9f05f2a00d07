' Placeholders until issue 9 writes these classes (this file goes when they exist).
Public Class frm_Main : Inherits Form : End Class
Public Class frm_PrintPreview : Inherits Form : End Class
Public Class frm_Editor : Inherits Form : End Class
