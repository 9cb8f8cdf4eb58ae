' SKELETON (temporary)
Public Class frmHilfeGarantie
    Inherits System.Windows.Forms.Form

End Class
