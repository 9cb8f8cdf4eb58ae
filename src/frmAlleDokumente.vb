' SKELETON (temporary)
Public Class frmAlleDokumente
    Inherits System.Windows.Forms.Form

End Class
