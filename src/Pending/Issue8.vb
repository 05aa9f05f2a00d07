' Placeholders until issue 8 brings these forms into the build (this file goes then).
Public Class frmGoogleSearch : Inherits Form : End Class
