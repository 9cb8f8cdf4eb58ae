' SKELETON (temporary)
Public Class frmRaeume
    Inherits System.Windows.Forms.Form

End Class
