' SKELETON (temporary)
Public Class frmDelDokumente
    Inherits System.Windows.Forms.Form

End Class
