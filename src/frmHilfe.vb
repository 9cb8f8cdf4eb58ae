' SKELETON (temporary)
Public Class frmHilfe
    Inherits System.Windows.Forms.Form

End Class
