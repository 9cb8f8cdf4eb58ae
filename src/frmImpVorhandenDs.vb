' SKELETON (temporary)
Public Class frmImpVorhandenDs
    Inherits System.Windows.Forms.Form

End Class
