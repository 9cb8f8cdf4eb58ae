' SKELETON (temporary)
Public Class frmHilfeEtiketten
    Inherits System.Windows.Forms.Form

End Class
