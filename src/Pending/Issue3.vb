' Placeholders until issue 3 writes these classes (this file goes when they exist).
Public Class Form1 : Inherits Form : End Class
Public Class Form2 : Inherits Form : End Class
Public Class frmRSS3 : Inherits Form : End Class
