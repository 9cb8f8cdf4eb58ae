' SKELETON (temporary)
Public Class frmNeu
    Inherits System.Windows.Forms.Form

End Class
