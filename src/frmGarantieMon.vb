' SKELETON (temporary)
Public Class frmGarantieMon
    Inherits System.Windows.Forms.Form

End Class
