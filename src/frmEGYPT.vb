' The content of this screen is not part of this code (see README); it opens titled with its menu caption.
Public Class frmEGYPT

End Class
