' Placeholders until issue 5 writes these classes (this file goes when they exist).
Public Class frmSQLAttach : Inherits Form : End Class
Public Class frmBackup : Inherits Form : End Class
Public Class frmRestore : Inherits Form : End Class
Public Class frmDetach : Inherits Form : End Class
