' SKELETON (temporary)
Public Class frmDelBilder
    Inherits System.Windows.Forms.Form

End Class
